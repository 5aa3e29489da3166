''' <summary>
''' Base of the report screens. The screen's filters sit at its top; the report viewer fills the
''' rest. Preview (the toolbar's Preview button) loads the screen's report definition
''' (rptRdlcName, an embedded resource of its part), sets the parameters every report shares,
''' asks the screen for its rows (RetrieveReport) and shows them as the data set DataSourceName.
''' </summary>
Public Class uiRptBase
    ''' <summary>
    ''' The channel whose name, address and logo head the reports.
    ''' </summary>
    Public _CHANNEL As String = "BR"
    ''' <summary>
    ''' The HTTP proxy the report threads send their service calls through, when proxy is set.
    ''' </summary>
    Public proxy As Boolean = False
    Public proxyip As String = ""
    Public proxyport As Integer = 0
    Public UserNameweb As String = ""
    Public UserPassword As String = ""
    ''' <summary>
    ''' The channels (channel_id, channel_namereport, channel_address), read at the first preview.
    ''' </summary>
    Public tbl_MstChannel As New DataTable("tbl_MstChannel")
    ''' <summary>
    ''' The manifest resource name of the report definition, e.g. "HRDSALRPTWS.rptRekapSummary.rdlc".
    ''' </summary>
    Public rptRdlcName As String
    ''' <summary>
    ''' The name of the report's data set, which the rows of RetrieveReport fill.
    ''' </summary>
    Public DataSourceName As String

    ''' <summary>
    ''' The rows of the report, one object a row; a screen overrides it. The report definition is
    ''' loaded when it runs, so the screen may set the report's parameters here.
    ''' </summary>
    Public Overridable Function RetrieveReport() As ArrayList
        Return New ArrayList
    End Function

    Public Overrides Function btnPrintPreview_Click() As Boolean
        Dim list As ArrayList
        Dim rds As New Microsoft.Reporting.WinForms.ReportDataSource

        If tbl_MstChannel.Rows.Count = 0 Then DataFill(tbl_MstChannel, "gcMstChannel_Select", "")

        With objReportViewer
            .Reset()
            .LocalReport.DataSources.Clear()
            .LocalReport.EnableExternalImages = True
            .LocalReport.LoadReportDefinition(Me.GetType().Assembly.GetManifestResourceStream(rptRdlcName))
            ' ReportTitle and periode get their values from the screen's RetrieveReport.
            .LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() { _
                New Microsoft.Reporting.WinForms.ReportParameter("channel_name", GetDataFromDatatable(tbl_MstChannel, "channel_id", "channel_namereport", _CHANNEL)), _
                New Microsoft.Reporting.WinForms.ReportParameter("channel_address", GetDataFromDatatable(tbl_MstChannel, "channel_id", "channel_address", _CHANNEL)), _
                New Microsoft.Reporting.WinForms.ReportParameter("imageURL", SptServer + "/Solutions/images/" + _CHANNEL + ".jpg"), _
                New Microsoft.Reporting.WinForms.ReportParameter("ReportTitle"), _
                New Microsoft.Reporting.WinForms.ReportParameter("periode")})
        End With

        list = RetrieveReport()

        rds.Name = DataSourceName
        rds.Value = list
        With objReportViewer
            .LocalReport.DataSources.Add(rds)
            .RefreshReport()
        End With
        Return True
    End Function
End Class
