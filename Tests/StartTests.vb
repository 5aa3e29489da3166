''' <summary>
''' Checks that the main window's menus offer exactly the expected entries, in order, by collecting
''' each drop-down item's text from every top-level menu on the shared UI thread.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainWindowOffersTheJoinedParts()
        Ui.Run(Sub()
                   Using main As HRMS.frmMain = StandInHost.MainWindow()
                       main.Show()
                       Dim entries As New List(Of String)
                       For Each menu As ToolStripMenuItem In main.MainMenuStrip.Items
                           For Each item As ToolStripItem In menu.DropDownItems
                               entries.Add(item.Text)
                           Next
                       Next
                       ' The comparison is ordered, menu by menu, so adding, renaming or moving
                       ' any entry (the ampersand of E&xit included) must be mirrored here.
                       Assert.Equal({"E&xit", "Master Employee", "Master Company", "Master Office", "Payroll Summary", "Incentive Report", "Overtime Recap", "Employee Report", "Payslip", "Employee Movement", "Employee List"}, entries)
                   End Using
               End Sub)
    End Sub
End Class
