<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the tests' UI work on one thread, and answers the modal windows that the work opens.
''' </summary>
Public Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private UiThread As Thread
    Private Failure As Exception

    Public Sub Run(ByVal body As Action)
        If UiThread Is Nothing Then
            UiThread = New Thread(Sub()
                                      For Each a As Action In Work.GetConsumingEnumerable()
                                          a()
                                      Next
                                  End Sub)
            UiThread.IsBackground = True
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.Start()
        End If
        Failure = Nothing
        Messages.Clear()
        Answers.Clear()
        Dim done As New ManualResetEventSlim
        Work.Add(Sub()
                     Try
                         AnswerMessages()
                         body()
                     Catch ex As Exception
                         If Failure Is Nothing Then Failure = ex
                     Finally
                         For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                             f.Dispose()
                         Next
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("the UI work did not end")
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub

    ''' <summary>
    ''' Once a form that meets the test is open, runs the action on it (from a timer of the UI
    ''' thread, so it runs inside a modal loop too). A failure closes that form and fails the test.
    ''' </summary>
    Public Sub WhenOpen(ByVal test As Func(Of Form, Boolean), ByVal action As Action(Of Form))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.Visible AndAlso test(f) Then
                                           timer.Stop()
                                           timer.Dispose()
                                           Try
                                               action(f)
                                           Catch ex As Exception
                                               If Failure Is Nothing Then Failure = ex
                                               f.Close()
                                           End Try
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' The texts of the message boxes shown during the work; each was answered with the next of
    ''' Answers, or closed when none is left.
    ''' </summary>
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Answers As New Queue(Of DialogResult)

    Private Sub AnswerMessages()
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.Visible AndAlso f.GetType().Name = "MessageBoxForm" AndAlso Not f.IsDisposed Then
                                           Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                           Dim answer As DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.None)
                                           Dim button As Button = f.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text.Replace("&", "") = answer.ToString)
                                           If button IsNot Nothing Then button.PerformClick() Else f.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    Public Function AllControls(ByVal parent As Control) As List(Of Control)
        Dim list As New List(Of Control)
        For Each c As Control In parent.Controls
            list.Add(c)
            list.AddRange(AllControls(c))
        Next
        Return list
    End Function

    ''' <summary>
    ''' Answers the next file dialog of that title with the file's full path and the button.
    ''' Mono's file dialog opens in the folder it was last left in and makes thumbnails of its
    ''' images on a thread that holds a lock while it waits for the UI thread; the button takes
    ''' that lock, so pressing it while thumbnails are made hangs both. The dialog is therefore
    ''' sent to an empty folder first.
    ''' </summary>
    Public Sub WhenFileDialog(ByVal title As String, ByVal file As String, ByVal button As String)
        Dim empty As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "hrms-empty")).FullName
        GetType(Form).Assembly.GetType("System.Windows.Forms.MWFConfig").GetMethod("SetValue").Invoke(Nothing, New Object() {"FileDialog", "LastFolder", empty})
        WhenOpen(Function(f) f.Text = title,
                 Sub(dlg)
                     Dim controls As List(Of Control) = AllControls(dlg)
                     controls.OfType(Of ComboBox).Single(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                     controls.OfType(Of Button).Single(Function(b) b.Text.Replace("&", "") = button).PerformClick()
                 End Sub)
    End Sub

    Public Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return CType(parent.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' Opens the list of a combo as a click would (its DropDown handlers run), and picks a value.
    ''' </summary>
    Public Function DropDown(ByVal combo As ComboBox) As List(Of String)
        GetType(ComboBox).GetMethod("OnDropDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(combo, New Object() {EventArgs.Empty})
        Return (From item As DataRowView In combo.Items Select Convert.ToString(item(combo.ValueMember))).ToList()
    End Function

    Public Sub Click(ByVal grid As DataGridView, ByVal row As Integer, Optional ByVal column As Integer = 1)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, New Object() {New DataGridViewCellEventArgs(column, row)})
    End Sub

    ''' <summary>
    ''' Clicks a button of one of a screen's tool strips (the toolbar is "tbMain"); as for a user,
    ''' it must be on (Mono's PerformClick would click it anyway).
    ''' </summary>
    Public Sub Press(ByVal screen As Control, ByVal strip As String, ByVal button As String)
        Dim item As ToolStripItem = Find(Of ToolStrip)(screen, strip).Items(button)
        Assert.True(item.Enabled, button & " is off")
        item.PerformClick()
    End Sub

    ''' <summary>
    ''' Types into a box as a user does: the box has the focus, and nothing else moves it on.
    ''' </summary>
    Public Sub Type(ByVal box As Control, ByVal text As String)
        box.Focus()
        box.Text = text
    End Sub
End Module
