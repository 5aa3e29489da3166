''' <summary>
''' Base of every screen of a part. The host sets DSN, ServiceUrl, UserName, Browser, Parameter and
''' SptServer before the screen loads. The toolbar buttons call the Overridable btnXxx_Click
''' functions, which the screens override. The fills read through the wsHRMS02 service at
''' ServiceUrl.
''' </summary>
Public Class uiBase
    Public Enum FormSaveResult
        Nochanges
        SaveSuccess
        SaveError
    End Enum

    Public Event FormBeforeSave(ByRef id As Object)
    Public Event FormAfterSave(ByRef id As Object, ByVal result As FormSaveResult)
    Public Event FormBeforeDelete(ByRef id As Object)
    Public Event FormAfterDelete(ByRef id As Object)

    Private mDSN As String
    Private mServiceUrl As String
    Private mUserName As String
    Private mBrowser As Object
    Private mParameter As String = ""
    Private mSptServer As String
    Private mWarningMessage As String
    ''' <summary>
    ''' The rows of each procedure that DataFillFromCache has fetched, keyed by the procedure name.
    ''' </summary>
    Private mCache As New Dictionary(Of String, DataTable)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' Created here, so they exist before a derived designer's InitializeComponent runs.
    ''' </summary>
    Public tbl_MstSetting As New DataTable("tbl_MstSetting")
    Public tbl_MstSettingProgram As New DataTable("tbl_MstSettingProgram")

#Region "Host settings"
    Public Property DSN() As String
        Get
            DSN = mDSN
        End Get
        Set(ByVal Value As String)
            mDSN = Value
        End Set
    End Property
    Public Property ServiceUrl() As String
        Get
            ServiceUrl = mServiceUrl
        End Get
        Set(ByVal Value As String)
            mServiceUrl = Value
        End Set
    End Property
    Public Property UserName() As String
        Get
            UserName = mUserName
        End Get
        Set(ByVal Value As String)
            mUserName = Value
        End Set
    End Property
    Public Property Browser() As Object
        Get
            Browser = mBrowser
        End Get
        Set(ByVal Value As Object)
            mBrowser = Value
        End Set
    End Property
    Public Property Parameter() As String
        Get
            Parameter = mParameter
        End Get
        Set(ByVal Value As String)
            mParameter = Value
        End Set
    End Property
    Public Property SptServer() As String
        Get
            SptServer = mSptServer
        End Get
        Set(ByVal Value As String)
            mSptServer = Value
        End Set
    End Property
    ''' <summary>
    ''' A screen puts a warning here, which is shown to the user.
    ''' </summary>
    Public Property WarningMessage() As String
        Get
            WarningMessage = mWarningMessage
        End Get
        Set(ByVal Value As String)
            mWarningMessage = Value
            If Value <> "" Then MessageBox.Show(Value)
        End Set
    End Property
#End Region

#Region "Toolbar"
    Public Overridable Function btnNew_Click() As Boolean
        Return True
    End Function
    Public Overridable Function btnSave_Click() As Boolean
        Return True
    End Function
    Public Overridable Function btnDel_Click() As Boolean
        Return True
    End Function
    Public Overridable Function btnLoad_Click() As Boolean
        Return True
    End Function
    Public Overridable Function btnQuery_Click() As Boolean
        Return True
    End Function
    Public Overridable Function btnPrint_Click() As Boolean
        Return True
    End Function
    Public Overridable Function btnPrintPreview_Click() As Boolean
        Return True
    End Function
    Public Overridable Function btnRowAdd_Click() As Boolean
        Return True
    End Function
    Public Overridable Function btnRowDel_Click() As Boolean
        Return True
    End Function
    Public Overridable Function btnFirst_Click() As Boolean
        Return True
    End Function
    Public Overridable Function btnPrev_Click() As Boolean
        Return True
    End Function
    Public Overridable Function btnNext_Click() As Boolean
        Return True
    End Function
    Public Overridable Function btnLast_Click() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' A toolbar button takes no focus, so the control being typed in keeps it. Its bindings are
    ''' written to the row here: under Mono EndCurrentEdit alone does not push the typed text.
    ''' </summary>
    Private Sub tbtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbtnNew.Click, tbtnSave.Click, tbtnDel.Click, tbtnLoad.Click, tbtnQuery.Click, tbtnPrint.Click, tbtnPrintPreview.Click, tbtnRowAdd.Click, tbtnRowDel.Click, tbtnFirst.Click, tbtnPrev.Click, tbtnNext.Click, tbtnLast.Click
        Dim ctl As Control = Me.ActiveControl
        Do While TypeOf ctl Is ContainerControl AndAlso CType(ctl, ContainerControl).ActiveControl IsNot Nothing
            ctl = CType(ctl, ContainerControl).ActiveControl
        Loop
        If ctl IsNot Nothing Then
            For Each b As Binding In ctl.DataBindings
                b.WriteValue()
            Next
        End If

        If sender Is tbtnNew Then
            btnNew_Click()
        ElseIf sender Is tbtnSave Then
            btnSave_Click()
        ElseIf sender Is tbtnDel Then
            btnDel_Click()
        ElseIf sender Is tbtnLoad Then
            btnLoad_Click()
        ElseIf sender Is tbtnQuery Then
            btnQuery_Click()
        ElseIf sender Is tbtnPrint Then
            btnPrint_Click()
        ElseIf sender Is tbtnPrintPreview Then
            btnPrintPreview_Click()
        ElseIf sender Is tbtnRowAdd Then
            btnRowAdd_Click()
        ElseIf sender Is tbtnRowDel Then
            btnRowDel_Click()
        ElseIf sender Is tbtnFirst Then
            btnFirst_Click()
        ElseIf sender Is tbtnPrev Then
            btnPrev_Click()
        ElseIf sender Is tbtnNext Then
            btnNext_Click()
        ElseIf sender Is tbtnLast Then
            btnLast_Click()
        End If
    End Sub
#End Region

#Region "Parameters and settings"
    ''' <summary>
    ''' The host passes the parameters as "key=value" pairs separated by ";".
    ''' </summary>
    Public Function GetParameterCollection(ByVal strParameter As String) As Collection
        Dim coll As New Collection
        For Each pair As String In Convert.ToString(strParameter).Split(";"c)
            Dim i As Integer = pair.IndexOf("="c)
            If i > 0 AndAlso Not coll.Contains(pair.Substring(0, i).Trim) Then
                coll.Add(pair.Substring(i + 1).Trim, pair.Substring(0, i).Trim)
            End If
        Next
        Return coll
    End Function
    Public Function GetValueFromParameter(ByVal coll As Collection, ByVal key As String) As String
        If coll.Contains(key) Then Return CStr(coll(key))
        Return ""
    End Function
    Public Function GetBolValueFromParameter(ByVal coll As Collection, ByVal key As String) As Boolean
        Dim value As String = GetValueFromParameter(coll, key)
        Return value = "1" OrElse String.Equals(value, "True", StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' The settings of the program replace the general ones of the same id.
    ''' </summary>
    Public Sub MergeProgramSetting(ByVal progid As String)
        If Not DataFill(tbl_MstSettingProgram, "gcMstSettingProgram_Select", "") Then Exit Sub
        For Each row As DataRow In tbl_MstSettingProgram.Rows
            If String.Equals(Convert.ToString(row("program_id")), progid, StringComparison.OrdinalIgnoreCase) Then
                Dim setting As DataRow = FindSetting(Convert.ToString(row("setting_id")))
                If setting Is Nothing Then
                    setting = tbl_MstSetting.NewRow
                    setting("setting_id") = row("setting_id")
                    tbl_MstSetting.Rows.Add(setting)
                End If
                setting("setting_value") = row("setting_value")
            End If
        Next
        tbl_MstSetting.AcceptChanges()
    End Sub
    ''' <summary>
    ''' The general settings are there when the screen's own Load runs.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        If tbl_MstSetting.Rows.Count = 0 Then DataFill(tbl_MstSetting, "gcMstSetting_Select", "")
        ReleasePagers(Me)
        MyBase.OnLoad(e)
    End Sub
    ''' <summary>
    ''' A list's pager is a BindingNavigator with no BindingSource whose page boxes and buttons the
    ''' screen drives itself. Under Mono the navigator writes its own position and count into the
    ''' boxes after the screen's click and turns the buttons off, so it is let go of them here.
    ''' </summary>
    Private Sub ReleasePagers(ByVal parent As Control)
        For Each ctl As Control In parent.Controls
            If TypeOf ctl Is BindingNavigator AndAlso CType(ctl, BindingNavigator).BindingSource Is Nothing Then
                With CType(ctl, BindingNavigator)
                    .PositionItem = Nothing
                    .CountItem = Nothing
                    .MoveFirstItem = Nothing
                    .MovePreviousItem = Nothing
                    .MoveNextItem = Nothing
                    .MoveLastItem = Nothing
                End With
            End If
            ReleasePagers(ctl)
        Next
    End Sub
    Public Function GetSetting(ByVal setting_id As String) As String
        Dim setting As DataRow = FindSetting(setting_id)
        If setting Is Nothing Then Return ""
        Return Convert.ToString(setting("setting_value"))
    End Function
    Private Function FindSetting(ByVal setting_id As String) As DataRow
        For Each row As DataRow In tbl_MstSetting.Rows
            If String.Equals(Convert.ToString(row("setting_id")), setting_id, StringComparison.OrdinalIgnoreCase) Then Return row
        Next
        Return Nothing
    End Function
#End Region

#Region "Fills"
    ''' <summary>
    ''' Replaces the rows of dt with the rows of the procedure that meet the criteria (a WHERE
    ''' fragment). Columns the table lacks are added; values take the type of the table's column.
    ''' </summary>
    Public Function DataFill(ByRef dt As DataTable, ByVal procedure As String, ByVal criteria As String, Optional ByVal channel_id As String = "") As Boolean
        Dim ws As New wsHRMS.wsHRMS02
        ws.Url = ServiceUrl
        Dim ds As New DataSet
        If dt Is Nothing Then dt = New DataTable
        If Not ws.DataFill(ds, procedure, criteria, channel_id) Then Return False
        CopyRows(ds.Tables(0), dt)
        Return True
    End Function
    ''' <summary>
    ''' One page (1-based) of the procedure's rows; every row carries the total in "rows".
    ''' </summary>
    Public Function DataFillPage(ByRef dt As DataTable, ByVal procedure As String, ByVal criteria As String, ByVal page As Integer, ByVal rows As Integer, Optional ByVal channel_id As String = "") As Boolean
        Dim ws As New wsHRMS.wsHRMS02
        ws.Url = ServiceUrl
        Dim ds As New DataSet
        If dt Is Nothing Then dt = New DataTable
        If Not ws.DataFillPage(ds, procedure, criteria, page, rows, channel_id) Then Return False
        CopyRows(ds.Tables(0), dt)
        Return True
    End Function
    ''' <summary>
    ''' The procedure's rows are fetched once; the criteria are then applied to that copy.
    ''' </summary>
    Public Function DataFillFromCache(ByRef dt As DataTable, ByVal procedure As String, ByVal criteria As String, Optional ByVal channel_id As String = "") As Boolean
        Dim cached As DataTable = Nothing
        If Not mCache.TryGetValue(procedure, cached) Then
            If Not DataFill(cached, procedure, "", channel_id) Then Return False
            mCache(procedure) = cached
        End If
        If dt Is Nothing Then dt = New DataTable
        Dim view As New DataView(cached, Convert.ToString(criteria), "", DataViewRowState.CurrentRows)
        CopyRows(view.ToTable, dt)
        Return True
    End Function
    Private Shared Sub CopyRows(ByVal source As DataTable, ByVal dt As DataTable)
        For Each col As DataColumn In source.Columns
            If Not dt.Columns.Contains(col.ColumnName) Then dt.Columns.Add(col.ColumnName, col.DataType)
        Next
        dt.BeginLoadData()
        dt.Clear()
        For Each src As DataRow In source.Rows
            Dim row As DataRow = dt.NewRow
            For Each col As DataColumn In source.Columns
                If Not src.IsNull(col) Then row(col.ColumnName) = src(col)
            Next
            dt.Rows.Add(row)
        Next
        dt.EndLoadData()
        dt.AcceptChanges()
    End Sub
    Public Function ComboFill(ByRef combobox As ComboBox, ByVal valuemember As String, ByVal displaymember As String, ByRef dt As DataTable, ByVal procedure As String, ByVal criteria As String, Optional ByVal channel_id As String = "") As Boolean
        If Not DataFill(dt, procedure, criteria, channel_id) Then Return False
        Return ComboLink(combobox, valuemember, displaymember, dt, False)
    End Function
    ''' <summary>
    ''' Binds the combo to the table. withOption puts a first row whose value is "0", the choice
    ''' of none (or all), and selects it.
    ''' </summary>
    Public Function ComboLink(ByRef combobox As ComboBox, ByVal valuemember As String, ByVal displaymember As String, ByRef datatable As DataTable, ByVal withOption As Boolean) As Boolean
        If datatable Is Nothing Then datatable = New DataTable
        For Each name As String In New String() {valuemember, displaymember}
            If Not datatable.Columns.Contains(name) Then datatable.Columns.Add(name)
        Next
        valuemember = datatable.Columns(valuemember).ColumnName
        displaymember = datatable.Columns(displaymember).ColumnName
        If withOption AndAlso datatable.Select("Convert(" & valuemember & ", 'System.String') = '0'").Length = 0 Then
            Dim row As DataRow = datatable.NewRow
            row(valuemember) = "0"
            If displaymember <> valuemember Then row(displaymember) = ""
            datatable.Rows.InsertAt(row, 0)
            datatable.AcceptChanges()
        End If
        combobox.DataSource = Nothing
        combobox.DisplayMember = displaymember
        combobox.ValueMember = valuemember
        combobox.DataSource = datatable
        Return True
    End Function
#End Region

#Region "Grid helpers"
    ''' <summary>
    ''' Serves every column kind (text, combo, check box, button, calendar); returns the column.
    ''' </summary>
    Public Function CreateDataGridViewColumn(ByVal col As DataGridViewColumn, ByVal name As String, ByVal headertext As String, ByVal datapropertyname As String, Optional ByVal width As Integer = 100) As DataGridViewColumn
        col.Name = name
        col.HeaderText = headertext
        col.DataPropertyName = datapropertyname
        col.Width = width
        Return col
    End Function
    Public Function CreateDataGridViewComboBinding(ByRef objDgv As DataGridView, ByVal columnname As String, ByVal datavalue As String, ByVal datamember As String, ByVal dt As DataTable) As Boolean
        Dim col As DataGridViewComboBoxColumn = CType(objDgv.Columns(columnname), DataGridViewComboBoxColumn)
        col.DataSource = dt
        col.ValueMember = datavalue
        col.DisplayMember = datamember
        Return True
    End Function
#End Region
End Class
