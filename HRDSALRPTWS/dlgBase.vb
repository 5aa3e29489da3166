' Base dialog form that borrows its data helpers from the form that opens it. OpenDialog casts the
' owner window to uiBase, keeps it as frmUI, copies its DSN, shows itself modally and then returns
' myRetObj. The combo, setting and grid-column helpers pass their arguments straight to that owner
' form. OpenDialog, or the frmUI setter, must run before any helper is called, because frmUI is
' Nothing until then.
Imports System.Data.SqlClient

Public Class dlgBase
    Private mDSN As String
    Private mDataFiller As clsDataFiller
    Private mChannel_id As String

    ''' <summary>
    ''' OpenDialog returns whatever this holds when the modal dialog closes; it stays Nothing unless
    ''' something sets it before the dialog closes.
    ''' </summary>
    Public myRetObj As Object
    Private mFrmUi As uiBase
    Public frmOwner As Object
    Public ReadOnly Property DSN() As String
        Get
            DSN = mDSN
        End Get
    End Property
    ''' <summary>
    ''' Exposed as Object, so the helper calls below are late-bound; the setter converts the value
    ''' to uiBase and fails at run time for any other type.
    ''' </summary>
    Public Property frmUI() As Object
        Get
            frmUI = mFrmUi
        End Get
        Set(ByVal Value As Object)
            mFrmUi = Value
        End Set
    End Property
    Public Overloads Function OpenDialog(ByVal owner As System.Windows.Forms.IWin32Window, ByVal ui As Object, ByVal channel_id As String) As Object
        mChannel_id = channel_id
        ' The owner window, not the ui argument, becomes frmUI; CType throws if the owner is not a
        ' uiBase.
        frmUI = CType(owner, uiBase)
        mDSN = mFrmUi.DSN

        ' ShowDialog blocks until the dialog closes, so the next line reads myRetObj only after
        ' the user has finished.
        Me.ShowDialog(owner)
        OpenDialog = myRetObj
    End Function
    Public Overloads Function ComboFill(ByRef combobox As System.Windows.Forms.ComboBox, _
                             ByVal valuemember As String, _
                             ByVal displaymember As String, _
                             ByRef dt As System.Data.DataTable, _
                             ByVal procedure As String, _
                             ByVal criteria As String, Optional ByVal channel_id As String = "") As Boolean
        ' An omitted channel_id reaches the owner's ComboFill as an empty string.
        ComboFill = frmUI.ComboFill(combobox, valuemember, displaymember, dt, procedure, criteria, channel_id)

    End Function
    Public Overloads Function ComboLink(ByRef combobox As System.Windows.Forms.ComboBox, _
                 ByVal valuemember As String, _
                 ByVal displaymember As String, _
                 ByRef datatable As System.Data.DataTable, _
                 ByVal withOption As Boolean) As Boolean

        ComboLink = frmUI.ComboLink(combobox, valuemember, displaymember, datatable, withOption)


    End Function
    Public Function getSetting(ByVal setting_id As String) As String
        getSetting = frmUI.GetSetting(setting_id)
    End Function
    ''' <summary>
    ''' The overload is chosen by the column type passed in (text here, then combo box and check
    ''' box), and each one returns the owner's result for that type.
    ''' </summary>
    Public Overloads Function CreateDataGridViewColumn(ByVal col As System.Windows.Forms.DataGridViewTextBoxColumn, _
    ByVal name As String, _
    ByVal headertext As String, _
    ByVal datapropertyname As String, Optional ByVal width As Integer = 100) As System.Windows.Forms.DataGridViewTextBoxColumn
        CreateDataGridViewColumn = frmUI.CreateDataGridViewColumn(col, name, headertext, datapropertyname, width)
    End Function
    Public Overloads Function CreateDataGridViewColumn(ByVal col As System.Windows.Forms.DataGridViewComboBoxColumn, _
    ByVal name As String, _
    ByVal headertext As String, _
    ByVal datapropertyname As String, Optional ByVal width As Integer = 100) As System.Windows.Forms.DataGridViewComboBoxColumn
        CreateDataGridViewColumn = frmUI.CreateDataGridViewColumn(col, name, headertext, datapropertyname, width)
    End Function
    Public Overloads Function CreateDataGridViewColumn(ByVal col As System.Windows.Forms.DataGridViewCheckBoxColumn, _
    ByVal name As String, _
    ByVal headertext As String, _
    ByVal datapropertyname As String, Optional ByVal width As Integer = 100) As System.Windows.Forms.DataGridViewCheckBoxColumn
        CreateDataGridViewColumn = frmUI.CreateDataGridViewColumn(col, name, headertext, datapropertyname, width)
    End Function
    Public Function CreateDataGridViewComboBinding(ByRef objDgv As DataGridView, ByVal columnname As String, _
   ByVal datavalue As String, _
   ByVal datamember As String, _
   ByVal dt As DataTable) As Boolean
        frmUI.CreateDataGridViewComboBinding(objDgv, columnname, datavalue, datamember, dt)

        ' Returns True whatever the owner's call does, unless that call throws.
        Return True
    End Function

    Private Sub dlgBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
