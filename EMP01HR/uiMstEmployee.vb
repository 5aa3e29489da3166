' Edits employee master records in a two-tab form: a paged, filterable list on one tab and one
' record with eight detail grids on the other. A list page comes from a stored selection through
' DataFillPage. Opening a row reads the record and its details on a background thread into tables
' that are bound to the edit controls and grids. Size snapshots taken at that point let a later
' move to another record ask whether to save first. Saving sends only the changed rows of each
' table to the web service in one DataSet, folds the saved record back into the list, reopens it
' and uploads any photo picked. Combo lists are filled from cache on load and refilled each time
' one drops down, several of them narrowed by the choice above them.
Imports EMP01HR.wsHRMS
Imports System.Threading
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports FlatTabControl
Imports EMP01HR.basCrystalDotNet
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.IO
Imports System.IO.DriveInfo
Imports System.IO.Path
Imports Microsoft.VisualBasic
Imports System.Web.Services
Imports System.Web.Services.Protocols
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uiMstEmployee
    Inherits uiBase

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Index 0 is the list and index 1 the record; btnNew_Click, the tab change handler,
    ''' RefreshPosition and the First, Prev, Next and Last methods all test SelectedIndex against
    ''' these two values, so the page order matters.
    ''' </summary>
    Friend WithEvents ftabMain As FlatTabControl.FlatTabControl
    Friend WithEvents ftabMain_List As System.Windows.Forms.TabPage
    Friend WithEvents ftabMain_Data As System.Windows.Forms.TabPage
    Friend WithEvents PnlDfSearch As System.Windows.Forms.Panel
    Friend WithEvents PnlDfMain As System.Windows.Forms.Panel
    Friend WithEvents PnlDfFooter As System.Windows.Forms.Panel
    Friend WithEvents PnlDataMaster As System.Windows.Forms.Panel
    Friend WithEvents PnlDataFooter As System.Windows.Forms.Panel
    ''' <summary>
    ''' The page selected here decides which detail table Add Row and Del Row act on; a page neither
    ''' method matches, such as Personal or Address, makes both do nothing.
    ''' </summary>
    Friend WithEvents ftabDataDetil As FlatTabControl.FlatTabControl
    Friend WithEvents ftabDataDetil_Detil As System.Windows.Forms.TabPage

    Friend WithEvents ftabDataDetil_TrainingExp As System.Windows.Forms.TabPage

    Friend WithEvents ftabDataDetil_Family As System.Windows.Forms.TabPage

    Friend WithEvents ftabDataDetil_WorkExp As System.Windows.Forms.TabPage

    Friend WithEvents ftabDataDetil_Relation As System.Windows.Forms.TabPage

    Friend WithEvents ftabDataDetil_Record As System.Windows.Forms.TabPage


    Friend WithEvents ftabDataDetil_Personal As System.Windows.Forms.TabPage
    Friend WithEvents ftabDataDetil_Address As System.Windows.Forms.TabPage
    Friend WithEvents ftabDataDetil_Contract As System.Windows.Forms.TabPage
    Friend WithEvents ftabDataDetil_Mutation As System.Windows.Forms.TabPage

    Friend WithEvents DgvMstEmployeeeducation As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Bound to tbl_MstEmployee. Its current row is the record the Data tab opens and the row
    ''' Delete removes, and its row count bounds First, Prev, Next and Last.
    ''' </summary>
    Friend WithEvents DgvMstEmployee As System.Windows.Forms.DataGridView
    Friend WithEvents DgvMstEmployeetrainingexp As System.Windows.Forms.DataGridView
    Friend WithEvents DgvMstEmployeefamily As System.Windows.Forms.DataGridView
    Friend WithEvents DgvMstEmployeeworkexp As System.Windows.Forms.DataGridView
    Friend WithEvents DgvMstEmployeerelation As System.Windows.Forms.DataGridView
    Friend WithEvents DgvMstEmployeecontract As System.Windows.Forms.DataGridView
    Friend WithEvents DgvMstEmployeemutation As System.Windows.Forms.DataGridView
    Friend WithEvents chkCategories As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_Employee_id As System.Windows.Forms.Label
    ''' <summary>
    ''' Shows the opened record's id. DeleteRow sends this text to the server rather than reading
    ''' the list row, and the photo button and UploadFile use it to name and tag the photo.
    ''' </summary>
    Friend WithEvents obj_Employee_id As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Employee_personalid As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_personalid As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Employee_name As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_name As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Employee_entrydate As System.Windows.Forms.Label
    ''' <summary>
    ''' FormError refuses a save while this shows today's date, which is also the date a new record
    ''' starts with, so a new employee's entry date has to be changed before the first save
    ''' succeeds.
    ''' </summary>
    Friend WithEvents obj_Employee_entrydate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Employee_outdate As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_outdate As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Employee_placeofbirthid As System.Windows.Forms.Label
    Friend WithEvents lbl_Employee_height As System.Windows.Forms.Label
    Friend WithEvents lbl_Employee_weight As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_weight As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Employee_jamsostek As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_jamsostek As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Employee_npwp As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_npwp As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Division_id As System.Windows.Forms.Label
    Friend WithEvents obj_Division_id As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Department_id As System.Windows.Forms.Label
    Friend WithEvents obj_Department_id As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Unit_id As System.Windows.Forms.Label
    Friend WithEvents obj_Unit_id As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Grade_id As System.Windows.Forms.Label
    Friend WithEvents obj_Grade_id As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Race_id As System.Windows.Forms.Label
    Friend WithEvents obj_Race_id As System.Windows.Forms.Label
    Friend WithEvents lbl_Employee_photo As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_photo As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Position_id As System.Windows.Forms.Label
    Friend WithEvents obj_Position_id As System.Windows.Forms.ComboBox
    Friend WithEvents obj_Employee_deleted As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_employeetype_id As System.Windows.Forms.Label
    Friend WithEvents obj_employeetype_id As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_employeetypedetail_id As System.Windows.Forms.Label
    Friend WithEvents obj_employeetypedetail_id As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Ptkp_id As System.Windows.Forms.Label
    Friend WithEvents obj_Ptkp_id As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Office_id As System.Windows.Forms.Label
    Friend WithEvents obj_Office_id As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Company_id As System.Windows.Forms.Label
    Friend WithEvents obj_Company_id As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Its CheckedChanged handler keeps the Jamsostek number box enabled only while this is ticked.
    ''' </summary>
    Friend WithEvents obj_Employee_jamsostekflag As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_employee_createdate As System.Windows.Forms.Label
    Friend WithEvents obj_employee_createdate As System.Windows.Forms.TextBox
    Friend WithEvents lbl_employee_modifyby As System.Windows.Forms.Label
    Friend WithEvents obj_employee_modifyby As System.Windows.Forms.TextBox
    Friend WithEvents lbl_employee_modifydate As System.Windows.Forms.Label
    Friend WithEvents obj_employee_modifydate As System.Windows.Forms.TextBox
    Friend WithEvents lbl_employee_createby As System.Windows.Forms.Label
    Friend WithEvents obj_employee_createby As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_address1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Employee_notelp1 As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_notelp1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Employee_address2 As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_notelp2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Employee_notelp2 As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_address2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Employee_address1 As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_bloodtype As System.Windows.Forms.ComboBox
    Friend WithEvents obj_Employee_placeofbirthid As System.Windows.Forms.Label
    Friend WithEvents lbl_Employee_bloodtype As System.Windows.Forms.Label
    Friend WithEvents lbl_Employee_maritalstatus As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_maritalstatus As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Employee_religion As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_religion As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Employee_gender As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_gender As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Employee_dateofbirth As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_citizenship As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Employee_citizenship As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_dateofbirth As System.Windows.Forms.DateTimePicker
    Friend WithEvents obj_Employee_height As System.Windows.Forms.TextBox
    ''' <summary>
    ''' btnPhoto_Click sets the filter, start folder and title again on each use, so designer
    ''' settings here are overwritten.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnPhoto As System.Windows.Forms.Button
    ''' <summary>
    ''' Shows either the stored photo fetched from the photo server after a row opens or the local
    ''' file just picked with btnPhoto.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_placeofbirth As System.Windows.Forms.Button
    Friend WithEvents btn_race As System.Windows.Forms.Button
    Friend WithEvents lbl_jamsostekflag As System.Windows.Forms.Label
    ''' <summary>
    ''' Not bound to the record: the place-of-birth picker or the lookup in FormBeforeOpenRow fills
    ''' it, NewData blanks it, and FormError requires it to be non-empty before a save.
    ''' </summary>
    Friend WithEvents obj_Employee_placeofbirthname As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Not bound to the record: the race picker or the lookup in FormBeforeOpenRow fills it, and
    ''' NewData blanks it.
    ''' </summary>
    Friend WithEvents obj_race_name As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds the search value for the category chosen in cboCategories; Retrieve turns it into a
    ''' criterion through RefParser or RefParserLike.
    ''' </summary>
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents chkUnit As System.Windows.Forms.CheckBox
    Friend WithEvents chkDepartment As System.Windows.Forms.CheckBox
    Friend WithEvents chkDivision As System.Windows.Forms.CheckBox
    Friend WithEvents chkOffice As System.Windows.Forms.CheckBox
    Friend WithEvents cboUnit As System.Windows.Forms.ComboBox
    Friend WithEvents cboDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents cboDivision As System.Windows.Forms.ComboBox
    Friend WithEvents cboOffice As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Its items are compared as text in Retrieve; only ID, NIK and NAME produce a clause.
    ''' </summary>
    Friend WithEvents cboCategories As System.Windows.Forms.ComboBox
    Friend WithEvents obj_employee_fingerid As System.Windows.Forms.TextBox
    Friend WithEvents lbl_employee_fingerid As System.Windows.Forms.Label
    Friend WithEvents lbl_Employee_Idno As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_Idno As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A raw filter expression that Retrieve appends unchanged when chkAdvSearch is ticked; the
    ''' query builder link can fill it.
    ''' </summary>
    Friend WithEvents txtAdvSearch As System.Windows.Forms.TextBox
    Friend WithEvents chkAdvSearch As System.Windows.Forms.CheckBox
    Friend WithEvents lnkBuilder As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkClear As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents bnList As System.Windows.Forms.BindingNavigator
    ''' <summary>
    ''' Page count written by Retrieve; FormatToolbarList compares it with bnpage to decide whether
    ''' Next and Last are enabled.
    ''' </summary>
    Friend WithEvents bntotalPages As System.Windows.Forms.ToolStripLabel
    Friend WithEvents bnMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents bnMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents bnSeparator As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The current page number, counted from 1. The navigator buttons change it and then reload the
    ''' list through Retrieve.
    ''' </summary>
    Friend WithEvents bnpage As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents lbof As System.Windows.Forms.ToolStripLabel
    Friend WithEvents bnSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bnMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents bnMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents bnSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents lbrow As System.Windows.Forms.ToolStripLabel
    Friend WithEvents bnSeparator3 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Rows per page. Load writes the stored page setting here, and Retrieve reads it back into
    ''' Page on every load.
    ''' </summary>
    Friend WithEvents bnrow As System.Windows.Forms.ToolStripTextBox
    ''' <summary>
    ''' Load removes this page from the tab control before the form is first shown.
    ''' </summary>
    Friend WithEvents ftabMain_Disabled As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_costcenter As System.Windows.Forms.Label
    Friend WithEvents obj_employee_CostCenter As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Add Row on this page opens the bank picker instead of adding a blank row.
    ''' </summary>
    Friend WithEvents ftabDataDetil_rekening As System.Windows.Forms.TabPage
    Friend WithEvents DgvMstEmployeeRekening As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView6 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView7 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' Bound to employee_mail; FormError requires a non-empty value.
    ''' </summary>
    Friend WithEvents obj_email As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    ''' <summary>
    ''' Bound to employee_kkno; FormError requires a non-empty value.
    ''' </summary>
    Friend WithEvents Obj_KK As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    ''' <summary>
    ''' Ticking it enables bpjs_kesehatan_no through its CheckedChanged handler; both controls are
    ''' bound to the record.
    ''' </summary>
    Friend WithEvents obj_bpjs_kesehatan As System.Windows.Forms.CheckBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Obj_cug As System.Windows.Forms.TextBox
    Friend WithEvents bpjs_kesehatan_no As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    ''' <summary>
    ''' Lists the groups of the office chosen in obj_Office_id when it drops down;
    ''' obj_companygroup_id is narrowed by this choice in turn.
    ''' </summary>
    Friend WithEvents obj_group_id As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' Bound to groupcompany_id; its drop-down lists the group companies of the group chosen in
    ''' obj_group_id.
    ''' </summary>
    Friend WithEvents obj_companygroup_id As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    ''' <summary>
    ''' Search-panel filter; ticking it enables cbogroupcompany, and Retrieve adds a groupcompany_id
    ''' clause when a value other than the 0 row is chosen.
    ''' </summary>
    Friend WithEvents chkgroupcompany As System.Windows.Forms.CheckBox
    Friend WithEvents cbogroupcompany As System.Windows.Forms.ComboBox
    Friend WithEvents chkgroup As System.Windows.Forms.CheckBox
    Friend WithEvents cbogroup_id As System.Windows.Forms.ComboBox


#Region " Constant Declaration "

    ''' <summary>
    ''' Caption of the form's message boxes.
    ''' </summary>
    Private Const mUiName As String = "Master Employee"
    ''' <summary>
    ''' When True, both a successful save and a save with nothing to send show a message box.
    ''' </summary>
    Private Const SHOW_SAVE_CONFIRMATION As Boolean = True
#End Region

#Region " Events Declaration "
    'User Interface Behaviour Events
    Private Event FormBeforeOpenRow As FormBeforeOpenRowEventHandler
    ''' <summary>
    ''' Raised by OpenRow after the load attempt whether it succeeded or not; this form's handler
    ''' clears the picked photo and loads the stored one.
    ''' </summary>
    Private Event FormAfterOpenRow As FormAfterOpenRowEventHandler
    ''' <summary>
    ''' FormBeforeNew and FormAfterNew are raised at the start and the end of uiMstEmployee_NewData.
    ''' </summary>
    Private Event FormBeforeNew As FormBeforeNewEventHandler
    Private Event FormAfterNew As FormAfterNewEventHandler
#End Region

#Region " Instance Declaration "

    'User Interface Instances
    Friend bolConfirmSaveBeforeMove As Boolean
    ''' <summary>
    ''' Set True when the bank picker is cancelled and set back to False by FormBeforeOpenRow before
    ''' each row opens.
    ''' </summary>
    Friend bolCancelNewDialog As Boolean


    'Private Instances
    Private FILTER_QUERY_MODE As Boolean
    ''' <summary>
    ''' When True, First, Prev, Next and Last move to the new record without running the
    ''' save-before-move check.
    ''' </summary>
    Private DATA_ISLOCKED As Boolean

    'Private Generic Instances
    Private objFormError As ErrorProvider = New ErrorProvider

#End Region

#Region " Dataset Declaration "

    'Private Instances
    Private tbl_MstEmployee_Temp_Size, _
            tbl_MstEmployeeeducation_Size, _
            tbl_MstEmployeetrainingexp_Size, _
            tbl_MstEmployeefamily_Size, _
            tbl_MstEmployeeworkexp_Size, _
            tbl_MstEmployeerelation_Size, _
            tbl_MstEmployeecontract_Size, _
            TBL_MstEmployeemutation_Size, _
            tbl_MstEmployeerekening_Size As Long

    ''' <summary>
    ''' In the list above one As clause types every name, so every size counter is Long and starts
    ''' at 0. Visual Basic ignores case, so TBL_MstEmployeemutation_Size is the same identifier
    ''' however it is spelled. The list and the edit record come from the same factory, so their
    ''' columns match and Merge between them lines up; each detail grid has its own table.
    ''' </summary>
    Private tbl_MstEmployee As DataTable = clsDataset.CreateTblMstEmployee
    ''' <summary>
    ''' Holds the record on the Data tab: the edit controls are bound to it, and Save and the save
    ''' prompt read its row 0 for the id and row state.
    ''' </summary>
    Private tbl_MstEmployee_Temp As DataTable = clsDataset.CreateTblMstEmployee
    Private tbl_MstEmployeeeducation As DataTable = clsDataset.CreateTblMstEmployeeeducation
    Private tbl_MstEmployeetrainingexp As DataTable = clsDataset.CreateTblMstEmployeetrainingexp
    Private tbl_MstEmployeefamily As DataTable = clsDataset.CreateTblMstEmployeefamily
    Private tbl_MstEmployeeworkexp As DataTable = clsDataset.CreateTblMstEmployeeworkexp
    Private tbl_MstEmployeerelation As DataTable = clsDataset.CreateTblMstEmployeerelation
    Private tbl_MstEmployeecontract As DataTable = clsDataset.CreateTblMstEmployeecontract
    Private tbl_MstEmployeemutation As DataTable = clsDataset.CreateTblMstEmployeemutation
    Private tbl_MstEmployeerekening As DataTable = clsDataset.CreateTblMstEmployeerekening


    Private tbl_MstEmployee_race As DataTable

    ''' <summary>
    ''' Lookup tables ending in _search feed the search panel's combos, while the others in this
    ''' group feed the edit combos; each is refilled every time its combo drops down.
    ''' </summary>
    Private tbl_MstEmployee_company As DataTable
    Private tbl_MstEmployee_office As DataTable
    Private tbl_MstEmployee_group As DataTable
    Private tbl_MstEmployee_groupcompany As DataTable
    Private tbl_MstEmployee_office_search As DataTable
    Private tbl_MstEmployee_group_search As DataTable
    Private tbl_MstEmployee_groupcompany_search As DataTable
    Private tbl_MstEmployee_division As DataTable
    Private tbl_MstEmployee_division_search As DataTable

    Private tbl_MstEmployee_department As DataTable
    Private tbl_MstEmployee_department_search As DataTable

    Private tbl_MstEmployee_unit As DataTable
    Private tbl_MstEmployee_unit_search As DataTable

    Private tbl_MstEmployee_ptkp As DataTable
    Private tbl_MstEmployee_employeetype As DataTable
    Private tbl_MstEmployee_employeetypedetail As DataTable

    Private tbl_MstEmployee_grade As DataTable
    Private tbl_MstEmployee_position As DataTable


    ''' <summary>
    ''' General lookups, filtered by general_type in Load, that supply the items of the education,
    ''' family and relation grids' combo columns.
    ''' </summary>
    Private tbl_MstEmployee_education As DataTable
    Private tbl_MstEmployee_family As DataTable
    Private tbl_MstEmployee_gender As DataTable


    Private tbl_MstEmployee_relation As DataTable
    Private tbl_MstEmployee_contract As DataTable
    Private tbl_MstEmployee_mutation As DataTable
    ''' <summary>
    ''' A second set of lookups used only by the contract and mutation grids' combo columns; they
    ''' are loaded once in Load and are separate from the edit combos' tables, which drop-downs
    ''' refill with narrower filters.
    ''' </summary>
    Private tbl_employeetype As DataTable
    Private tbl_employeetypedetail As DataTable
    Private tbl_office As DataTable
    Private tbl_group As DataTable
    Private tbl_groupcompany As DataTable
    Private tbl_division As DataTable
    Private tbl_department As DataTable
    Private tbl_unit As DataTable
    Private tbl_grade As DataTable
    Private tbl_position As DataTable

#End Region

#Region " Windows Form Designer generated code "

    Friend List_Criteria As String
    ''' <summary>
    ''' Load sets its Url from ServiceUrl before the first call.
    ''' </summary>
    Friend wsDataset As New wsHRMS02
    ''' <summary>
    ''' Because this is WithEvents, any Handles clause on fLoadingIndicator follows whatever
    ''' instance is assigned here.
    ''' </summary>
    Friend WithEvents fLoadingIndicator As New frmLoading
    ''' <summary>
    ''' Rows per page, taken from the stored setting in Load and from bnrow in Retrieve; a value of
    ''' zero or less makes Retrieve stop before loading anything.
    ''' </summary>
    Friend Page As Integer

#End Region

#Region " Thread Declaration "

    ''' <summary>
    ''' Reads one employee on a background thread. It is given this form so it can report back
    ''' through receiveThread, and its ErrorMessage supplies the text when no DataSet comes back.
    ''' </summary>
    Private objThreadClass As clsThread_OpenRowEmployee
    ''' <summary>
    ''' The background thread running objThreadClass.OpenRow; a new one is created for each row
    ''' opened.
    ''' </summary>
    Private objNewThread As Threading.Thread
    ''' <summary>
    ''' The DataSet handed over by receiveThread; Nothing after the wait means the read failed.
    ''' </summary>
    Private mdataset As System.Data.DataSet
    ''' <summary>
    ''' Handshake flags for the wait loop in OpenRowMaster: the loop runs while worker is True and
    ''' stops once finish is True, and receiveThread sets both from the background thread.
    ''' </summary>
    Private worker As Boolean
    Private finish As Boolean
    Private ext As String
    ''' <summary>
    ''' Local path of the photo picked for the record shown, or empty. Save passes it to UploadFile,
    ''' FormAfterSave sends it to the photo server and clears it, and NewData and FormAfterOpenRow
    ''' reset it.
    ''' </summary>
    Private nmfl As String
    ''' <summary>
    ''' Stored photo file name of the opened record; FormAfterOpenRow uses it to fetch the image,
    ''' and a name of one character or less shows no photo.
    ''' </summary>
    Private nmfoto As String
#End Region

#Region " Property Session "

    ''' <summary>
    ''' Session values read from the host browser's parameter string in Load; _PROGID chooses the
    ''' program settings that MergeProgramSetting merges.
    ''' </summary>
    Private _PROGID As String
    Private _SESSIONID As String
    Private _company As String
    ''' <summary>
    ''' Passed to DataFillPage by Retrieve along with the filter and paging values.
    ''' </summary>
    Private _CHANNEL As String

    Private _company_CANBE_CHANGED As Boolean
    Private _company_CANBE_BROWSED As Boolean
#End Region

#Region " Toolbar "
    ''' <summary>
    ''' Toggles the search panel and keeps FILTER_QUERY_MODE and the Query button's check state in
    ''' step with whether the panel is visible.
    ''' </summary>
    Public Overrides Function btnQuery_Click() As Boolean
        PnlDfSearch.Visible = Not PnlDfSearch.Visible
        If PnlDfSearch.Visible Then
            FILTER_QUERY_MODE = True
            tbtnQuery.CheckState = CheckState.Checked
        Else
            FILTER_QUERY_MODE = False
            tbtnQuery.CheckState = CheckState.Unchecked
        End If
        Return MyBase.btnQuery_Click()
    End Function
    ''' <summary>
    ''' Starts a blank record on the Data tab. When the save prompt is cancelled it returns False at
    ''' once, so neither the blank record nor the base handler runs.
    ''' </summary>
    Public Overrides Function btnNew_Click() As Boolean
        Me.Cursor = Cursors.WaitCursor
        ' On the List tab, switching to the Data tab runs the tab change handler, which opens a
        ' row or a blank record; the blank record below then replaces it. On the Data tab, Cancel
        ' or a failed save keeps the record shown.
        If ftabMain.SelectedIndex = 0 Then
            ftabMain.SelectedIndex = 1
        Else
            Dim Message As String = "Data has been changed. " & vbNewLine & "Save data changes ?"
            If Not uiMstEmployee_ConfirmSaveBeforeMove(Message) Then
                Me.Cursor = Cursors.Arrow
                Exit Function
            End If
        End If
        uiMstEmployee_NewData()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnNew_Click()
    End Function
    ''' <summary>
    ''' Reloads the current page of the list with whatever the search panel holds now.
    ''' </summary>
    Public Overrides Function btnLoad_Click() As Boolean
        Me.Cursor = Cursors.WaitCursor
        uiMstEmployee_Retrieve()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnLoad_Click()
    End Function
    Public Overrides Function btnSave_Click() As Boolean
        ' A form error returns True without saving and without calling the base handler.
        If uiMstEmployee_FormError() Then
            Return True
        End If

        Me.Cursor = Cursors.WaitCursor
        uiMstEmployee_Save()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnSave_Click()
    End Function
    ''' <summary>
    ''' Prints the selected list rows; the preview button takes the same path with preview set to
    ''' True.
    ''' </summary>
    Public Overrides Function btnPrint_Click() As Boolean
        Me.Cursor = Cursors.WaitCursor
        uiMstEmployee_Print(False)
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnPrint_Click()
    End Function
    Public Overrides Function btnPrintPreview_Click() As Boolean
        Me.Cursor = Cursors.WaitCursor
        uiMstEmployee_Print(True)
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnPrintPreview_Click()
    End Function
    ''' <summary>
    ''' Deletes the record after a confirmation; the button is enabled only while the Data tab is
    ''' active.
    ''' </summary>
    Public Overrides Function btnDel_Click() As Boolean
        Me.Cursor = Cursors.WaitCursor
        uiMstEmployee_Delete()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnDel_Click()
    End Function
    Public Overrides Function btnRowAdd_Click() As Boolean
        ' Add Row stays on, so rows can be added on several detail tabs before one save.
        Me.Cursor = Cursors.WaitCursor
        uiMstEmployee_RowDetilAdd()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnRowAdd_Click()
    End Function
    ''' <summary>
    ''' Deletes the current row of the detail grid on the selected detail page.
    ''' </summary>
    Public Overrides Function btnRowDel_Click() As Boolean
        Me.Cursor = Cursors.WaitCursor
        uiMstEmployee_RowDetilDelete()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnRowDel_Click()
    End Function
    ''' <summary>
    ''' First, Prev, Next and Last each wrap their move in a wait cursor and then return whatever
    ''' the base handler returns, whether the move happened or not.
    ''' </summary>
    Public Overrides Function btnFirst_Click() As Boolean
        Me.Cursor = Cursors.WaitCursor
        uiMstEmployee_First()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnFirst_Click()
    End Function
    Public Overrides Function btnPrev_Click() As Boolean
        Me.Cursor = Cursors.WaitCursor
        uiMstEmployee_Prev()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnPrev_Click()
    End Function
    Public Overrides Function btnNext_Click() As Boolean
        Me.Cursor = Cursors.WaitCursor
        uiMstEmployee_Next()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnNext_Click()
    End Function
    Public Overrides Function btnLast_Click() As Boolean
        Me.Cursor = Cursors.WaitCursor
        uiMstEmployee_Last()
        Me.Cursor = Cursors.Arrow
        Return MyBase.btnLast_Click()
    End Function
#End Region

#Region " Record "
    ''' <summary>
    ''' The list is read-only; a record is edited on the Data tab. Every column is one of the list
    ''' table's own, since a grid bound under Mono shows no column added to its table later.
    ''' Column 1 (the name) is the cell Prev, Next and Last move to. The place-of-birth and race
    ''' ids, which FormBeforeOpenRow reads from the current row, stay in the grid hidden.
    ''' </summary>
    Private Function FormatDgvMstEmployee(ByRef objDgv As DataGridView) As Boolean

        ' Turned off before the columns are cleared: Load binds the grid first, and a bound grid
        ' under Mono generates its columns again when they are cleared while this is on.
        objDgv.AutoGenerateColumns = False
        objDgv.Columns.Clear()
        objDgv.Columns.AddRange( _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_id", "ID", "employee_id", 80), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_name", "Name", "employee_name", 200), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_personalid", "NIK", "employee_personalid", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_idno", "ID Number", "employee_idno", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_entrydate", "Entry Date", "employee_entrydate", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_gender", "Gender", "employee_gender", 80), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_religion", "Religion", "employee_religion", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_address1", "Address", "employee_address1", 150), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_notelp1", "Phone", "employee_notelp1", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "company_id", "Company", "company_id", 80), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "office_id", "Office", "office_id", 80), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "division_id", "Division", "division_id", 80), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "department_id", "Department", "department_id", 80), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "unit_id", "Unit", "unit_id", 80), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "position_id", "Position", "position_id", 80), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_placeofbirthid", "Place of Birth ID", "employee_placeofbirthid", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "race_id", "Race ID", "race_id", 100))

        ' Rows cannot be added, deleted or resized from the list grid.
        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False
        objDgv.AllowUserToResizeRows = False
        objDgv.ReadOnly = True
        objDgv.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' Whole-row selection is what uiMstEmployee_Print reads through SelectedRows.
        objDgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        objDgv.Columns("employee_placeofbirthid").Visible = False
        objDgv.Columns("race_id").Visible = False

    End Function

    ''' <summary>
    ''' Binds the edit controls to the one-record edit table and the detail grids to their tables.
    ''' Clearing or merging a table then changes what is shown without rebinding. BindingStop must
    ''' run first, since a second binding to the same property of a control throws. The pickers
    ''' write the place-of-birth and race ids into their labels from code, and the photo button the
    ''' photo name into its box, so those three bindings write to the row as soon as the text
    ''' changes. A date picker cannot show an empty date, so it shows today's for a record stored
    ''' without one.
    ''' </summary>
    Private Function BindingStart() As Boolean
        Me.obj_Employee_id.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_id"))
        Me.obj_Employee_name.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_name"))
        Me.obj_Employee_personalid.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_personalid"))
        ' OnValidation writes the picked date into the row when the picker is validated, not on
        ' every change of its value.
        Me.obj_Employee_entrydate.DataBindings.Add(New Binding("Value", tbl_MstEmployee_Temp, "employee_entrydate", True, DataSourceUpdateMode.OnValidation, Date.Today))
        ' Formatting is on, so a stored date in this text box shows in the current culture's date
        ' format.
        Me.obj_Employee_outdate.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_outdate", True))
        Me.obj_Employee_placeofbirthid.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_placeofbirthid", True, DataSourceUpdateMode.OnPropertyChanged))
        Me.obj_Employee_dateofbirth.DataBindings.Add(New Binding("Value", tbl_MstEmployee_Temp, "employee_dateofbirth", True, DataSourceUpdateMode.OnValidation, Date.Today))
        Me.obj_Employee_gender.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_gender"))
        Me.obj_Employee_religion.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_religion"))
        Me.obj_Employee_maritalstatus.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_maritalstatus"))
        Me.obj_Employee_bloodtype.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_bloodtype"))
        Me.obj_Employee_citizenship.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_citizenship"))
        Me.obj_Employee_height.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_height"))
        Me.obj_Employee_weight.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_weight"))
        Me.obj_Employee_jamsostek.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_jamsostek"))
        Me.obj_employee_fingerid.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_fingerid"))
        Me.obj_Employee_Idno.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_idno"))
        Me.obj_Employee_address1.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_address1"))
        Me.obj_Employee_address2.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_address2"))
        Me.obj_Employee_notelp1.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_notelp1"))
        Me.obj_Employee_notelp2.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_notelp2"))
        Me.obj_Employee_npwp.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_npwp"))
        ' Combos bind SelectedValue, so the row holds the id while the combo shows the matching
        ' name from the list ComboLink gave it.
        Me.obj_Division_id.DataBindings.Add(New Binding("SelectedValue", tbl_MstEmployee_Temp, "division_id"))
        Me.obj_Department_id.DataBindings.Add(New Binding("SelectedValue", tbl_MstEmployee_Temp, "department_id"))
        Me.obj_Unit_id.DataBindings.Add(New Binding("SelectedValue", tbl_MstEmployee_Temp, "unit_id"))
        Me.obj_Grade_id.DataBindings.Add(New Binding("SelectedValue", tbl_MstEmployee_Temp, "grade_id"))
        Me.obj_Race_id.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "race_id", True, DataSourceUpdateMode.OnPropertyChanged))
        Me.obj_Employee_photo.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_photo", True, DataSourceUpdateMode.OnPropertyChanged))
        Me.obj_Position_id.DataBindings.Add(New Binding("SelectedValue", tbl_MstEmployee_Temp, "position_id"))
        Me.obj_Employee_deleted.DataBindings.Add(New Binding("Checked", tbl_MstEmployee_Temp, "employee_deleted"))
        Me.obj_employeetype_id.DataBindings.Add(New Binding("SelectedValue", tbl_MstEmployee_Temp, "employeetype_id"))
        Me.obj_employeetypedetail_id.DataBindings.Add(New Binding("SelectedValue", tbl_MstEmployee_Temp, "employeetypedetail_id"))
        Me.obj_Ptkp_id.DataBindings.Add(New Binding("SelectedValue", tbl_MstEmployee_Temp, "ptkp_id"))
        Me.obj_Office_id.DataBindings.Add(New Binding("SelectedValue", tbl_MstEmployee_Temp, "office_id"))
        Me.obj_group_id.DataBindings.Add(New Binding("SelectedValue", tbl_MstEmployee_Temp, "group_id"))
        Me.obj_companygroup_id.DataBindings.Add(New Binding("SelectedValue", tbl_MstEmployee_Temp, "groupcompany_id"))
        Me.obj_Company_id.DataBindings.Add(New Binding("SelectedValue", tbl_MstEmployee_Temp, "company_id"))
        Me.obj_Employee_jamsostekflag.DataBindings.Add(New Binding("Checked", tbl_MstEmployee_Temp, "employee_jamsostekflag"))
        Me.obj_employee_CostCenter.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_costcenter"))
        Me.obj_employee_createdate.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_createdate", True))
        Me.obj_employee_modifyby.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_modifyby"))
        Me.obj_employee_modifydate.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_modifydate", True))
        Me.obj_employee_createby.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_createby"))

        Me.Obj_KK.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_kkno"))
        Me.obj_email.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_mail"))
        Me.Obj_cug.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "employee_cug"))
        Me.obj_bpjs_kesehatan.DataBindings.Add(New Binding("Checked", tbl_MstEmployee_Temp, "bpjs_kesehatan"))
        Me.bpjs_kesehatan_no.DataBindings.Add(New Binding("Text", tbl_MstEmployee_Temp, "bpjs_kesehatan_no"))

        Me.DgvMstEmployeeeducation.DataSource = tbl_MstEmployeeeducation
        Me.DgvMstEmployeetrainingexp.DataSource = tbl_MstEmployeetrainingexp
        Me.DgvMstEmployeefamily.DataSource = tbl_MstEmployeefamily
        Me.DgvMstEmployeeworkexp.DataSource = tbl_MstEmployeeworkexp
        Me.DgvMstEmployeerelation.DataSource = tbl_MstEmployeerelation
        Me.DgvMstEmployeecontract.DataSource = tbl_MstEmployeecontract
        Me.DgvMstEmployeemutation.DataSource = tbl_MstEmployeemutation
        Me.DgvMstEmployeeRekening.DataSource = tbl_MstEmployeerekening

        Return True
    End Function

    ''' <summary>
    ''' Starts a blank record. The edit and detail tables are cleared and one row is added and
    ''' committed, so the record exists in Added state. The id starts as "", which the server
    ''' replaces; the organisation and status ids start at the combos' "0" row, which FormError
    ''' treats as nothing chosen; the two dates start as the day the pickers show. Only then are
    ''' the size snapshots taken, so an untouched blank record does not count as a change.
    ''' </summary>
    Private Function uiMstEmployee_NewData() As Boolean
        RaiseEvent FormBeforeNew()

        'Clear Component Value
        objFormError.Clear()
        ClearFixedLists()
        tbl_MstEmployee_Temp.Clear()
        tbl_MstEmployee_Temp.Columns("employee_id").DefaultValue = ""
        tbl_MstEmployee_Temp.Columns("employee_placeofbirthid").DefaultValue = ""
        tbl_MstEmployee_Temp.Columns("race_id").DefaultValue = ""
        tbl_MstEmployee_Temp.Columns("company_id").DefaultValue = "0"
        tbl_MstEmployee_Temp.Columns("office_id").DefaultValue = "0"
        tbl_MstEmployee_Temp.Columns("group_id").DefaultValue = "0"
        tbl_MstEmployee_Temp.Columns("groupcompany_id").DefaultValue = "0"
        tbl_MstEmployee_Temp.Columns("division_id").DefaultValue = "0"
        tbl_MstEmployee_Temp.Columns("department_id").DefaultValue = "0"
        tbl_MstEmployee_Temp.Columns("unit_id").DefaultValue = "0"
        tbl_MstEmployee_Temp.Columns("grade_id").DefaultValue = "0"
        tbl_MstEmployee_Temp.Columns("position_id").DefaultValue = "0"
        tbl_MstEmployee_Temp.Columns("employeetype_id").DefaultValue = "0"
        tbl_MstEmployee_Temp.Columns("employeetypedetail_id").DefaultValue = "0"
        tbl_MstEmployee_Temp.Columns("ptkp_id").DefaultValue = "0"
        tbl_MstEmployee_Temp.Columns("employee_entrydate").DefaultValue = Date.Today
        tbl_MstEmployee_Temp.Columns("employee_dateofbirth").DefaultValue = Date.Today
        ' The two name boxes are not bound, so they have to be blanked by hand here.
        Me.obj_Employee_placeofbirthname.Text = ""
        Me.obj_race_name.Text = ""
        ' A photo chosen for the record shown before is not the new record's.
        nmfl = ""

        tbl_MstEmployeeeducation.Clear()
        tbl_MstEmployeetrainingexp.Clear()
        tbl_MstEmployeefamily.Clear()
        tbl_MstEmployeeworkexp.Clear()
        tbl_MstEmployeerelation.Clear()
        tbl_MstEmployeecontract.Clear()
        tbl_MstEmployeemutation.Clear()
        tbl_MstEmployeerekening.Clear()

        ' Commits any edit pending on the old row before the new row is added.
        Me.BindingContext(tbl_MstEmployee_Temp).EndCurrentEdit()
        Try
            ' Adding through the binding manager rather than the table moves every bound control
            ' onto the new row at once.
            Me.BindingContext(tbl_MstEmployee_Temp).AddNew()
            Me.BindingContext(tbl_MstEmployee_Temp).EndCurrentEdit()
            ' Also ends any edit pending on the list table, which is bound through the same form
            ' binding context.
            Me.BindingContext(tbl_MstEmployee).EndCurrentEdit()

            ' This is the baseline for the dirty check in uiMstEmployee_ConfirmSaveBeforeMove.
            tbl_MstEmployee_Temp_Size = clsUtil.GetDataTableSize(tbl_MstEmployee_Temp)
            tbl_MstEmployeeeducation_Size = clsUtil.GetDataTableSize(tbl_MstEmployeeeducation)
            tbl_MstEmployeetrainingexp_Size = clsUtil.GetDataTableSize(tbl_MstEmployeetrainingexp)
            tbl_MstEmployeefamily_Size = clsUtil.GetDataTableSize(tbl_MstEmployeefamily)
            tbl_MstEmployeeworkexp_Size = clsUtil.GetDataTableSize(tbl_MstEmployeeworkexp)
            tbl_MstEmployeerelation_Size = clsUtil.GetDataTableSize(tbl_MstEmployeerelation)
            tbl_MstEmployeecontract_Size = clsUtil.GetDataTableSize(tbl_MstEmployeecontract)
            TBL_MstEmployeemutation_Size = clsUtil.GetDataTableSize(tbl_MstEmployeemutation)
            tbl_MstEmployeerekening_Size = clsUtil.GetDataTableSize(tbl_MstEmployeerekening)
        Catch ex As Exception
            ' Only the exception's Source is shown; FormAfterNew is still raised afterwards.
            MessageBox.Show(ex.Source)
        End Try

        RaiseEvent FormAfterNew()
    End Function

    ''' <summary>
    ''' Loads one page of the list through empMstEmployee_SelectWS. The criteria come from the
    ''' search panel: the category (ID and NIK whole values, NAME a part of the name; a ";" list
    ''' gives several), each ticked organisation combo, and the advanced criteria as typed. A
    ''' ticked combo left on its "0" row, or never opened, does not narrow the list. Clauses are
    ''' joined with AND, each in parentheses.
    ''' </summary>
    Private Function uiMstEmployee_Retrieve() As Boolean
        Dim totalrows As Integer
        Dim strselect As String = ""
        Dim strWhere As String = ""
        Dim strCriteria As String = ""

        ' SelectedItem is Nothing when no category has been chosen, so strselect matches none of
        ' ID, NIK and NAME and no category clause is added.
        strselect = cboCategories.SelectedItem
        ' The list is emptied first, so any failure below leaves it empty rather than showing the
        ' old page.
        tbl_MstEmployee.Clear()
        Try
            ' CInt throws on non-numeric text in bnrow; the Catch at the end shows that message.
            Page = CInt(bnrow.Text)
            ' Kept ahead of the page-count division below, which would divide by zero.
            If Page <= 0 Then Exit Try

            ' The three category tests are independent, but cboCategories holds one item at a
            ' time, so at most one of them adds a clause.
            If chkCategories.Checked Then
                If strselect = "ID" Then
                    strCriteria = clsUtil.RefParser("employee_id", Me.txtSearch)
                    strWhere = uiMstEmployee_RetrieveAnd(strWhere, strCriteria)
                End If
                If strselect = "NIK" Then
                    strCriteria = clsUtil.RefParser("employee_personalid", Me.txtSearch)
                    strWhere = uiMstEmployee_RetrieveAnd(strWhere, strCriteria)
                End If
                If strselect = "NAME" Then
                    strCriteria = clsUtil.RefParserLike("employee_name", Me.txtSearch)
                    strWhere = uiMstEmployee_RetrieveAnd(strWhere, strCriteria)
                End If
            End If
            ' Each ticked filter adds one clause. Example: office O1 and division D2 ticked give "
            ' (office_id = 'O1')  AND  (division_id = 'D2') ".
            strWhere = uiMstEmployee_RetrieveCombo(strWhere, chkOffice, cboOffice, "office_id")
            strWhere = uiMstEmployee_RetrieveCombo(strWhere, chkgroup, cbogroup_id, "group_id")
            strWhere = uiMstEmployee_RetrieveCombo(strWhere, chkgroupcompany, cbogroupcompany, "groupcompany_id")
            strWhere = uiMstEmployee_RetrieveCombo(strWhere, chkDivision, cboDivision, "division_id")
            strWhere = uiMstEmployee_RetrieveCombo(strWhere, chkDepartment, cboDepartment, "department_id")
            strWhere = uiMstEmployee_RetrieveCombo(strWhere, chkUnit, cboUnit, "unit_id")
            ' The advanced text goes in as typed; wrapping it in parentheses keeps its own OR
            ' terms inside one clause.
            If chkAdvSearch.Checked And Trim(txtAdvSearch.Text) <> "" Then
                strWhere = uiMstEmployee_RetrieveAnd(strWhere, txtAdvSearch.Text)
            End If

            ' bnpage.Text is the page number shown in the navigator, and Page is the rows per page.
            DataFillPage(tbl_MstEmployee, "empMstEmployee_SelectWS", strWhere, CInt(Me.bnpage.Text), Page, Me._CHANNEL)

            ' The total row count arrives in a "rows" column on every returned row.
            If tbl_MstEmployee.Rows.Count > 0 Then
                ' Read from the first row only; an empty page leaves totalrows at 0, which gives a
                ' page count of 0.
                totalrows = tbl_MstEmployee.Rows(0)("rows")
            End If

            DgvMstEmployee.DataSource = tbl_MstEmployee

            ' A ceiling division: 45 rows at 20 per page give 3 pages, 40 rows give 2.
            bntotalPages.Text = IIf(totalrows Mod Page > 0, Math.Floor(totalrows / Page) + 1, totalrows / Page)

            'form toolbar
            FormatToolbarList()

        Catch ex As Exception
            ' Any failure, including a non-numeric page number in the navigator, shows its message
            ' and leaves the list empty.
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Joins one clause onto the filter: the first clause is only wrapped in parentheses, later
    ''' ones are prefixed with AND. Example: "" and "a=1" give " (a=1) ", then "b=2" gives " (a=1)
    ''' AND  (b=2) ".
    ''' </summary>
    Private Function uiMstEmployee_RetrieveAnd(ByVal strWhere As String, ByVal strCriteria As String) As String
        If strWhere = "" Then
            Return " (" & strCriteria & ") "
        End If
        Return strWhere & " AND  (" & strCriteria & ") "
    End Function
    ''' <summary>
    ''' Convert.ToString turns a Nothing SelectedValue into "", which counts as no choice. Quotes in
    ''' the id are doubled before it is quoted, so an id O'1 becomes office_id = 'O''1'.
    ''' </summary>
    Private Function uiMstEmployee_RetrieveCombo(ByVal strWhere As String, ByVal chk As CheckBox, ByVal cbo As ComboBox, ByVal strField As String) As String
        Dim strValue As String = Convert.ToString(cbo.SelectedValue)
        If Not chk.Checked Or strValue = "" Or strValue = "0" Then Return strWhere
        Return uiMstEmployee_RetrieveAnd(strWhere, strField & " = '" & strValue.Replace("'", "''") & "'")
    End Function

    ''' <summary>
    ''' Opens the employee of the list row on the Data tab: FormBeforeOpenRow, the record and its
    ''' detail tables, then FormAfterOpenRow. A failed load is shown and leaves the tables empty.
    ''' </summary>
    Private Function uiMstEmployee_OpenRow(ByVal rowIndex As Integer) As Boolean
        ' The id is read from the employee_id cell of the row given; the Before and After events
        ' receive it ByRef.
        Dim employee_id As String = DgvMstEmployee.Rows(rowIndex).Cells("employee_id").Value
        Me.Cursor = Cursors.WaitCursor

        'Raise this event before open row
        RaiseEvent FormBeforeOpenRow(employee_id)
        ' The loading form stays up while the record loads and is hidden in Finally, even when the
        ' load throws.
        fLoadingIndicator.Show()
        Try
            uiMstEmployee_OpenRowMaster(employee_id)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Master Employee: uiMstEmployee_OpenRow()", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            fLoadingIndicator.Hide()
        End Try
        'Raise this event After open row
        RaiseEvent FormAfterOpenRow(employee_id)

        Me.Cursor = Cursors.Arrow
        Return True
    End Function

    ''' <summary>
    ''' Loads the employee and its eight detail tables, unchanged, and takes new size snapshots, so
    ''' the save-before-move check sees only what the user changes after this. They are read on a
    ''' clsThread_OpenRowEmployee thread while this thread keeps the screen painted; receiveThread
    ''' ends the wait. nmfoto takes the stored photo name, which FormAfterOpenRow shows.
    ''' </summary>
    Private Function uiMstEmployee_OpenRowMaster(ByVal employee_id As String) As Boolean
        Dim ds As New DataSet
        fLoadingIndicator.SetMessage("Loading Open Data Master")
        fLoadingIndicator.Refresh()

        ClearFixedLists()
        tbl_MstEmployee_Temp.Clear()
        tbl_MstEmployeeeducation.Clear()
        tbl_MstEmployeetrainingexp.Clear()
        tbl_MstEmployeefamily.Clear()
        tbl_MstEmployeeworkexp.Clear()
        tbl_MstEmployeerelation.Clear()
        tbl_MstEmployeecontract.Clear()
        tbl_MstEmployeemutation.Clear()
        tbl_MstEmployeerekening.Clear()
        nmfoto = ""
        Try
            ' The flags start False; the wait below runs while worker is True.
            worker = True
            finish = False
            ' The worker receives an empty DataSet, the web service address set in Load, this form
            ' so it can call receiveThread back, and the id to read.
            objThreadClass = New clsThread_OpenRowEmployee(ds, wsDataset.Url, Me, employee_id)
            objNewThread = New Threading.Thread(AddressOf objThreadClass.OpenRow)
            ' As a background thread it does not keep the process running if the application exits
            ' during the read.
            objNewThread.IsBackground = True
            objNewThread.Start()

            ' receiveThread ends the wait.
            While worker
                ' DoEvents keeps the form painting and handling input during the wait, so other
                ' clicks can arrive while the record loads.
                Application.DoEvents()
                If finish Then
                    worker = False
                End If
            End While
            ' Both flags are put back to their starting values for the next open.
            worker = True
            finish = False

            ' A failed read hands back no DataSet; the worker's error message becomes the
            ' exception text, which the Catch below wraps again.
            If mdataset Is Nothing Then Throw New Exception(objThreadClass.ErrorMessage)
            ' Merge followed by AcceptChanges leaves every loaded row Unchanged, so GetChanges in
            ' Save and in the save prompt sees only edits made afterwards.
            tbl_MstEmployee_Temp.Merge(mdataset.Tables("tbl_MstEmployee_Temp"))
            tbl_MstEmployee_Temp.AcceptChanges()
            tbl_MstEmployeeeducation.Merge(mdataset.Tables("tbl_MstEmployeeEducation_Temp"))
            tbl_MstEmployeeeducation.AcceptChanges()
            tbl_MstEmployeetrainingexp.Merge(mdataset.Tables("tbl_MstEmployeetrainingexp_Temp"))
            tbl_MstEmployeetrainingexp.AcceptChanges()
            tbl_MstEmployeefamily.Merge(mdataset.Tables("tbl_MstEmployeefamily_Temp"))
            tbl_MstEmployeefamily.AcceptChanges()
            tbl_MstEmployeeworkexp.Merge(mdataset.Tables("tbl_MstEmployeeworkexp_Temp"))
            tbl_MstEmployeeworkexp.AcceptChanges()
            tbl_MstEmployeerelation.Merge(mdataset.Tables("tbl_MstEmployeerelation_Temp"))
            tbl_MstEmployeerelation.AcceptChanges()
            tbl_MstEmployeecontract.Merge(mdataset.Tables("tbl_MstEmployeecontract_Temp"))
            tbl_MstEmployeecontract.AcceptChanges()
            tbl_MstEmployeemutation.Merge(mdataset.Tables("tbl_MstEmployeemutation_Temp"))
            tbl_MstEmployeemutation.AcceptChanges()
            tbl_MstEmployeerekening.Merge(mdataset.Tables("tbl_MstEmployeerekening_Temp"))
            tbl_MstEmployeerekening.AcceptChanges()

            If tbl_MstEmployee_Temp.Rows.Count > 0 Then
                nmfoto = clsUtil.IsDbNull(tbl_MstEmployee_Temp.Rows(0)("employee_photo"), "")
            End If

            tbl_MstEmployee_Temp_Size = clsUtil.GetDataTableSize(tbl_MstEmployee_Temp)
            tbl_MstEmployeeeducation_Size = clsUtil.GetDataTableSize(tbl_MstEmployeeeducation)
            tbl_MstEmployeetrainingexp_Size = clsUtil.GetDataTableSize(tbl_MstEmployeetrainingexp)
            tbl_MstEmployeefamily_Size = clsUtil.GetDataTableSize(tbl_MstEmployeefamily)
            tbl_MstEmployeeworkexp_Size = clsUtil.GetDataTableSize(tbl_MstEmployeeworkexp)
            tbl_MstEmployeerelation_Size = clsUtil.GetDataTableSize(tbl_MstEmployeerelation)
            tbl_MstEmployeecontract_Size = clsUtil.GetDataTableSize(tbl_MstEmployeecontract)
            TBL_MstEmployeemutation_Size = clsUtil.GetDataTableSize(tbl_MstEmployeemutation)
            tbl_MstEmployeerekening_Size = clsUtil.GetDataTableSize(tbl_MstEmployeerekening)
        Catch ex As Exception
            ' Rewrapping prefixes the method name, which the message box in OpenRow then shows.
            Throw New Exception("Master Employee: uiMstEmployee_OpenRowMaster()" & vbNewLine & ex.Message)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Adds a row to the grid of the detail tab shown. The row is Added, so the save stamps it
    ''' with the employee id. The Bank Account tab adds its rows from the bank picker.
    ''' </summary>
    Private Function uiMstEmployee_RowDetilAdd() As Boolean
        If ftabDataDetil.SelectedTab Is ftabDataDetil_Detil Then
            Me.BindingContext(tbl_MstEmployeeeducation).AddNew()
        ElseIf ftabDataDetil.SelectedTab Is ftabDataDetil_Family Then
            Me.BindingContext(tbl_MstEmployeefamily).AddNew()
        ElseIf ftabDataDetil.SelectedTab Is ftabDataDetil_TrainingExp Then
            Me.BindingContext(tbl_MstEmployeetrainingexp).AddNew()
        ElseIf ftabDataDetil.SelectedTab Is ftabDataDetil_WorkExp Then
            Me.BindingContext(tbl_MstEmployeeworkexp).AddNew()
        ElseIf ftabDataDetil.SelectedTab Is ftabDataDetil_Relation Then
            Me.BindingContext(tbl_MstEmployeerelation).AddNew()
        ElseIf ftabDataDetil.SelectedTab Is ftabDataDetil_Contract Then
            Me.BindingContext(tbl_MstEmployeecontract).AddNew()
        ElseIf ftabDataDetil.SelectedTab Is ftabDataDetil_Mutation Then
            Me.BindingContext(tbl_MstEmployeemutation).AddNew()
        ElseIf ftabDataDetil.SelectedTab Is ftabDataDetil_rekening Then
            ' The bank picker can add several rows at once, one for each bank chosen.
            Load_Bank()
        End If
    End Function

    ''' <summary>
    ''' Deletes the current row of the grid of the detail tab shown. A stored row stays in its
    ''' table as Deleted and goes out with the next save.
    ''' </summary>
    Private Function uiMstEmployee_RowDetilDelete() As Boolean
        Dim objDgv As DataGridView = Nothing
        If ftabDataDetil.SelectedTab Is ftabDataDetil_Detil Then
            objDgv = DgvMstEmployeeeducation
        ElseIf ftabDataDetil.SelectedTab Is ftabDataDetil_Family Then
            objDgv = DgvMstEmployeefamily
        ElseIf ftabDataDetil.SelectedTab Is ftabDataDetil_TrainingExp Then
            objDgv = DgvMstEmployeetrainingexp
        ElseIf ftabDataDetil.SelectedTab Is ftabDataDetil_WorkExp Then
            objDgv = DgvMstEmployeeworkexp
        ElseIf ftabDataDetil.SelectedTab Is ftabDataDetil_Relation Then
            objDgv = DgvMstEmployeerelation
        ElseIf ftabDataDetil.SelectedTab Is ftabDataDetil_Contract Then
            objDgv = DgvMstEmployeecontract
        ElseIf ftabDataDetil.SelectedTab Is ftabDataDetil_Mutation Then
            objDgv = DgvMstEmployeemutation
        ElseIf ftabDataDetil.SelectedTab Is ftabDataDetil_rekening Then
            objDgv = DgvMstEmployeeRekening
        End If
        ' On a detail page without a grid, such as Personal or Address, nothing is deleted.
        If objDgv Is Nothing Then Exit Function

        ' The row is deleted through the grid's binding manager, whose position is the grid's
        ' current row; under Mono, removing the grid row leaves the DataRow as it was.
        If Not objDgv.CurrentRow Is Nothing Then
            Me.BindingContext(objDgv.DataSource).RemoveAt(Me.BindingContext(objDgv.DataSource).Position)
        End If
    End Function

    ''' <summary>
    ''' Moves the employee grid to its first row, as Prev moves it one up.
    ''' </summary>
    Private Function uiMstEmployee_First() As Boolean
        Dim Message As String = "Data has been changed. " & vbCrLf & "Save data changes before move to first record ?"

        Dim idx As Integer
        Dim IsContinue As Boolean

        idx = ftabMain.SelectedIndex

        ' An empty list has no row to move to.
        If DgvMstEmployee.Rows.Count <= 0 Then Exit Function

        ' Only the Data tab holds an open record whose changes could be lost; on the List tab the
        ' move is made without asking.
        If idx = 1 Then
            If DATA_ISLOCKED Then
                IsContinue = True
            Else
                IsContinue = uiMstEmployee_ConfirmSaveBeforeMove(Message)
            End If
        Else
            IsContinue = True
        End If

        If IsContinue Then
            ' Column 1 is the name column; setting CurrentCell moves the grid's current row and,
            ' with it, the list's binding position.
            DgvMstEmployee.CurrentCell = DgvMstEmployee.Item(1, 0)
            ' On the Data tab this reopens the record at the new position.
            uiMstEmployee_RefreshPosition()
        End If

    End Function
#End Region




#Region "Manual Coding"
    
#Region "Generate DataGridView"
    ''' <summary>
    ''' Each detail grid is formatted the same way: the columns are rebuilt from the table's column
    ''' names, employee_id is hidden, and the grid's own add and delete are off so rows change only
    ''' through Add Row and Del Row.
    ''' </summary>
    Private Function FormatDgvMstEmployeeeducation(ByRef objDgv As DataGridView) As Boolean

        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeeeducation_city", "employeeeducation_city", "employeeeducation_city", 100)

        objDgv.Columns.Clear()

        objDgv.Columns.AddRange( _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_id", "Employee ID", "employee_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeeeducation_id", "ID", "employeeeducation_id", 50), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "employeeeducation_level", "Level", "employeeeducation_level", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeeeducation_name", "Scholl/College Name", "employeeeducation_name", 200), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeeeducation_startyear", "employeeeducation_startyear", "employeeeducation_startyear", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeeeducation_endyear", "Graduated", "employeeeducation_endyear", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeeeducation_city", "City", "employeeeducation_city", 100))

        objDgv.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False

        objDgv.Columns("employee_id").Visible = False
        ' The start year column is kept in the grid but hidden.
        objDgv.Columns("employeeeducation_startyear").Visible = False

    End Function

    ''' <summary>
    ''' The start and end period columns are DataGridViewCalendarColumn columns, used for the date
    ''' fields.
    ''' </summary>
    Private Function FormatDgvMstEmployeetrainingexp(ByRef objDgv As DataGridView) As Boolean

        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeetrainingexp_place", "employeetrainingexp_place", "employeetrainingexp_place", 100)

        objDgv.Columns.Clear()

        objDgv.Columns.AddRange( _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_id", "Employee ID", "employee_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeetrainingexp_id", "ID", "employeetrainingexp_id", 50), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeetrainingexp_name", "Training Name", "employeetrainingexp_name", 100), _
                    CreateDataGridViewColumn(New DataGridViewCalendarColumn, "employeetrainingexp_startperiod", "Start Period", "employeetrainingexp_startperiod", 100), _
                    CreateDataGridViewColumn(New DataGridViewCalendarColumn, "employeetrainingexp_endperiod", "End Period", "employeetrainingexp_endperiod", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeetrainingexp_vendor", "Company", "employeetrainingexp_vendor", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeetrainingexp_place", "Venue", "employeetrainingexp_place", 100))

        objDgv.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False

        objDgv.Columns("employee_id").Visible = False

    End Function

    ''' <summary>
    ''' Relation type and gender are combo columns whose items Load binds from the Family and Gender
    ''' general lookups.
    ''' </summary>
    Private Function FormatDgvMstEmployeefamily(ByRef objDgv As DataGridView) As Boolean

        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeefamily_job", "employeefamily_job", "employeefamily_job", 100)

        objDgv.Columns.Clear()

        objDgv.Columns.AddRange( _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_id", "Employee ID", "employee_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeefamily_id", "ID", "employeefamily_id", 50), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "employeefamily_type", "Family Relation", "employeefamily_type", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeefamily_name", "Name", "employeefamily_name", 200), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "employeefamily_gender", "Gender", "employeefamily_gender", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeefamily_job", "Jobs", "employeefamily_job", 100))

        objDgv.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False

        objDgv.Columns("employee_id").Visible = False

    End Function

    ''' <summary>
    ''' The two period columns are DataGridViewCalendarColumn columns, as in the training grid.
    ''' </summary>
    Private Function FormatDgvMstEmployeeworkexp(ByRef objDgv As DataGridView) As Boolean

        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeeworkexp_lastposition", "employeeworkexp_lastposition", "employeeworkexp_lastposition", 100)

        objDgv.Columns.Clear()

        objDgv.Columns.AddRange( _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_id", "Employee ID", "employee_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeeworkexp_id", "ID", "employeeworkexp_id", 50), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeeworkexp_company", "Company Name", "employeeworkexp_company", 150), _
                    CreateDataGridViewColumn(New DataGridViewCalendarColumn, "employeeworkexp_startperiod", "Start Period", "employeeworkexp_startperiod", 100), _
                    CreateDataGridViewColumn(New DataGridViewCalendarColumn, "employeeworkexp_endperiod", "End Period", "employeeworkexp_endperiod", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeeworkexp_lastposition", "Last Position", "employeeworkexp_lastposition", 150), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeeworkexp_lastsalary", "Last Salary", "employeeworkexp_lastsalary", 150))


        objDgv.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False

        objDgv.Columns("employee_id").Visible = False

    End Function

    ''' <summary>
    ''' The relation column is a combo filled by Load from the Relation general lookup.
    ''' </summary>
    Private Function FormatDgvMstEmployeerelation(ByRef objDgv As DataGridView) As Boolean

        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeerelation_phonenumber", "employeerelation_phonenumber", "employeerelation_phonenumber", 100)

        objDgv.Columns.Clear()

        objDgv.Columns.AddRange( _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_id", "Employee ID", "employee_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeerelation_id", "ID", "employeerelation_id", 50), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeerelation_name", "Name", "employeerelation_name", 100), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "employeerelation_relation", "Reference Relation", "employeerelation_relation", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeerelation_address", "Address", "employeerelation_address", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeerelation_phone", "Phone", "employeerelation_phone", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeerelation_phonenumber", "Cell Phone", "employeerelation_phonenumber", 100))

        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False

        objDgv.Columns("employee_id").Visible = False

    End Function

    ''' <summary>
    ''' The status and status detail combos list every employee type and detail, without filtering,
    ''' from the tables Load fills.
    ''' </summary>
    Private Function FormatDgvMstEmployeecontract(ByRef objDgv As DataGridView) As Boolean

        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeecontract_no", "employeecontract_no", "employeecontract_no", 100)

        objDgv.Columns.Clear()

        objDgv.Columns.AddRange( _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeecontract_id", "ID", "employeecontract_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_id", "EMP ID", "employee_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "employeetype_id", "Status", "employeetype_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "employeetypedetail_id", "Status Detail", "employeetypedetail_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewCalendarColumn, "employeecontract_startdate", "Start Contract", "employeecontract_startdate", 100), _
                    CreateDataGridViewColumn(New DataGridViewCalendarColumn, "employeecontract_enddate", "End Contract", "employeecontract_enddate", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeecontract_no", "Contract No", "employeecontract_no", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeecontract_description", "Description", "employeecontract_description", 100))

        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False

        objDgv.Columns("employee_id").Visible = False

    End Function

    ''' <summary>
    ''' The organisation columns show names through combos but are read-only, so in the grid only
    ''' the dates and the description can be edited.
    ''' </summary>
    Private Function FormatDgvMstEmployeemutation(ByRef objDgv As DataGridView) As Boolean


        CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeemutation_description", _
                                 "employeemutation_description", "employeemutation_description", 100)

        objDgv.Columns.Clear()

        objDgv.Columns.AddRange( _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeemutation_id", "ID", "employeemutation_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_id", "employee_id", "employee_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "office_id", "OFFICE", "office_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "group_id", "Group", "group_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "groupcompany_id", "Groupcompany", "groupcompany_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "division_id", "Division", "division_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "department_id", "Department", "department_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "unit_id", "Unit", "unit_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "grade_id", "Grade", "grade_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewComboBoxColumn, "position_id", "Position", "position_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeemutation_date", "Date", "employeemutation_date", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeemutation_effectivedate", "Effective Date", "employeemutation_effectivedate", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeemutation_enddate", "End Date", "employeemutation_enddate", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeemutation_description", "Description", "employeemutation_description", 100))

        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False

        objDgv.Columns("employee_id").Visible = False

        objDgv.Columns("group_id").ReadOnly = True
        objDgv.Columns("groupcompany_id").ReadOnly = True
        objDgv.Columns("office_id").ReadOnly = True
        objDgv.Columns("division_id").ReadOnly = True
        objDgv.Columns("department_id").ReadOnly = True
        objDgv.Columns("unit_id").ReadOnly = True
        objDgv.Columns("grade_id").ReadOnly = True
        objDgv.Columns("position_id").ReadOnly = True
        ' The mutation date and id columns are hidden.
        objDgv.Columns("employeemutation_date").Visible = False
        objDgv.Columns("employeemutation_id").Visible = False

    End Function


    ''' <summary>
    ''' Bank id and name come from the bank picker through Load_Bank; there are no combo columns
    ''' here, and isdisabled is shown as a check box column.
    ''' </summary>
    Private Function FormatDgvMstEmployeeRekening(ByRef objDgv As DataGridView) As Boolean

        objDgv.Columns.Clear()

        objDgv.Columns.AddRange( _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employee_id", "Employee ID", "employee_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeerekening_id", "ID", "employeerekening_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "bank_id", "Bank ID", "bank_id", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "bank_name", "Bank Name", "bank_name", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeerekening_no", "No Rekening", "employeerekening_no", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeerekening_cabangbank", "Cabang Bank", "employeerekening_cabangbank", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeerekening_descr", "Nama", "employeerekening_descr", 100), _
                    CreateDataGridViewColumn(New DataGridViewCheckBoxColumn, "isdisabled", "isdisabled", "isdisabled", 100), _
                    CreateDataGridViewColumn(New DataGridViewTextBoxColumn, "employeerekening_email", "employeerekening_email", "employeerekening_email", 100))

        objDgv.AllowUserToAddRows = False
        objDgv.AllowUserToDeleteRows = False

        objDgv.Columns("employee_id").Visible = False

    End Function

    ''' <summary>
    ''' Sets toolbar captions, layout and every grid's columns. Load calls it after binding the list
    ''' grid and before BindingStart.
    ''' </summary>
    Private Function InitLayoutUI() As Boolean
        Me.tbtnNew.Text = "New Data"
        Me.tbtnSave.Text = "Save"
        Me.tbtnPrint.Text = "Print"
        Me.tbtnPrintPreview.Text = "Preview"
        Me.tbtnDel.Text = "Delete"
        Me.tbtnLoad.Text = "Load Data"
        Me.tbtnQuery.Text = "Query"
        Me.tbtnRefresh.Text = "Refresh"
        Me.tbtnRowAdd.Text = "Add Row"
        Me.tbtnRowDel.Text = "Del Row"
        Me.tbtnFirst.Text = "First"
        Me.tbtnLast.Text = "Last"
        Me.tbtnNext.Text = "Next"
        Me.tbtnPrev.Text = "Previous"

        ' AnchorStyles values are bit flags, so adding four distinct ones gives the same result as
        ' Or: both tab controls stretch with the form on every side.
        Me.ftabMain.Anchor = AnchorStyles.Bottom
        Me.ftabMain.Anchor += AnchorStyles.Top
        Me.ftabMain.Anchor += AnchorStyles.Right
        Me.ftabMain.Anchor += AnchorStyles.Left

        Me.ftabDataDetil.Anchor = AnchorStyles.Bottom
        Me.ftabDataDetil.Anchor += AnchorStyles.Top
        Me.ftabDataDetil.Anchor += AnchorStyles.Right
        Me.ftabDataDetil.Anchor += AnchorStyles.Left

        ' The Data tab starts grey; the tab change handler swaps the two colours to mark the
        ' active tab.
        Me.ftabMain.TabPages(1).BackColor = Color.Gainsboro

        Me.PnlDfSearch.Dock = DockStyle.Top
        Me.PnlDfSearch.Visible = False

        Me.PnlDfMain.Dock = DockStyle.Fill

        Me.DgvMstEmployee.Dock = DockStyle.Fill

        Call Me.FormatDgvMstEmployee(Me.DgvMstEmployee)
        Call Me.FormatDgvMstEmployeeeducation(Me.DgvMstEmployeeeducation)
        Call Me.FormatDgvMstEmployeetrainingexp(Me.DgvMstEmployeetrainingexp)
        Call Me.FormatDgvMstEmployeefamily(Me.DgvMstEmployeefamily)
        Call Me.FormatDgvMstEmployeeworkexp(Me.DgvMstEmployeeworkexp)
        Call Me.FormatDgvMstEmployeerelation(Me.DgvMstEmployeerelation)
        Call Me.FormatDgvMstEmployeecontract(Me.DgvMstEmployeecontract)
        Call Me.FormatDgvMstEmployeemutation(Me.DgvMstEmployeemutation)
        Call Me.FormatDgvMstEmployeeRekening(Me.DgvMstEmployeeRekening)

        ' These only make the row buttons visible; Load and the tab handler decide when they are
        ' enabled.
        Me.tbtnRowAdd.Visible = True
        Me.tbtnRowDel.Visible = True
        Me.ToolStripSeparator4.Visible = True


    End Function
#End Region

    ''' <summary>
    ''' Takes the choice off the four lists of fixed items before another record is shown. Mono
    ''' keeps a list's chosen item when the bound value becomes "", and choosing that item again
    ''' would then change nothing and leave the box empty.
    ''' </summary>
    Private Sub ClearFixedLists()
        Me.obj_Employee_gender.SelectedIndex = -1
        Me.obj_Employee_religion.SelectedIndex = -1
        Me.obj_Employee_maritalstatus.SelectedIndex = -1
        Me.obj_Employee_bloodtype.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Removes every binding that BindingStart adds, control for control. A control bound in one
    ''' must be listed in the other, or the next BindingStart throws on that control.
    ''' </summary>
    Private Function BindingStop() As Boolean
        Me.obj_Employee_id.DataBindings.Clear()
        Me.obj_Employee_name.DataBindings.Clear()
        Me.obj_Employee_personalid.DataBindings.Clear()
        Me.obj_Employee_entrydate.DataBindings.Clear()
        Me.obj_Employee_outdate.DataBindings.Clear()
        Me.obj_Employee_placeofbirthid.DataBindings.Clear()
        Me.obj_Employee_dateofbirth.DataBindings.Clear()
        Me.obj_Employee_gender.DataBindings.Clear()
        Me.obj_Employee_religion.DataBindings.Clear()
        Me.obj_Employee_maritalstatus.DataBindings.Clear()
        Me.obj_Employee_bloodtype.DataBindings.Clear()
        Me.obj_Employee_citizenship.DataBindings.Clear()
        Me.obj_Employee_height.DataBindings.Clear()
        Me.obj_Employee_weight.DataBindings.Clear()
        Me.obj_Employee_jamsostek.DataBindings.Clear()
        Me.obj_employee_fingerid.DataBindings.Clear()
        Me.obj_Employee_Idno.DataBindings.Clear()
        Me.obj_Employee_address1.DataBindings.Clear()
        Me.obj_Employee_address2.DataBindings.Clear()
        Me.obj_Employee_notelp1.DataBindings.Clear()
        Me.obj_Employee_notelp2.DataBindings.Clear()
        Me.obj_Employee_npwp.DataBindings.Clear()
        Me.obj_Division_id.DataBindings.Clear()
        Me.obj_Department_id.DataBindings.Clear()
        Me.obj_Unit_id.DataBindings.Clear()
        Me.obj_Grade_id.DataBindings.Clear()
        Me.obj_Race_id.DataBindings.Clear()
        Me.obj_Employee_photo.DataBindings.Clear()
        Me.obj_Position_id.DataBindings.Clear()
        Me.obj_Employee_deleted.DataBindings.Clear()
        Me.obj_employeetype_id.DataBindings.Clear()
        Me.obj_employeetypedetail_id.DataBindings.Clear()
        Me.obj_Ptkp_id.DataBindings.Clear()
        Me.obj_Office_id.DataBindings.Clear()
        Me.obj_group_id.DataBindings.Clear()
        Me.obj_companygroup_id.DataBindings.Clear()
        Me.obj_Company_id.DataBindings.Clear()
        Me.obj_Employee_jamsostekflag.DataBindings.Clear()
        Me.obj_employee_CostCenter.DataBindings.Clear()
        Me.obj_employee_createdate.DataBindings.Clear()
        Me.obj_employee_modifyby.DataBindings.Clear()
        Me.obj_employee_modifydate.DataBindings.Clear()
        Me.obj_employee_createby.DataBindings.Clear()


        Me.Obj_KK.DataBindings.Clear()
        Me.obj_email.DataBindings.Clear()
        Me.Obj_cug.DataBindings.Clear()
        Me.obj_bpjs_kesehatan.DataBindings.Clear()
        Me.bpjs_kesehatan_no.DataBindings.Clear()

        Return True
    End Function

#End Region




    ''' <summary>
    ''' Shadows hides events of the same names in uiBase; raising these reaches only handlers
    ''' attached to this class's events, such as uiMstEmployee_FormAfterSave.
    ''' </summary>
    Private Shadows Event FormBeforeSave As FormBeforeSaveEventHandler
    Private Shadows Event FormAfterSave As FormAfterSaveEventHandler
    Private Shadows Event FormBeforeDelete As FormBeforeDeleteEventHandler
    Private Shadows Event FormAfterDelete As FormAfterDeleteEventHandler


    ''' <summary>
    ''' Collects the changed rows of the record and its eight detail tables into one DataSet and
    ''' sends it to the web service with the record id and user name. On success it folds the record
    ''' into the list and reopens it; nothing is sent when no table has changes.
    ''' </summary>
    Private Function uiMstEmployee_Save() As Boolean
        Dim ds As New DataSet
        Dim MasterDataState As DataRowState
        ' Becomes the record's id before the send; FormAfterSave receives this value.
        Dim obj_Id As Object = New Object
        Dim r As Integer = 0

        Cursor = Cursors.WaitCursor
        Dim saveResult As FormSaveResult
        Dim AllowToSave As Boolean

        'aturan untuk penyimpanan data dengan grid
        'update ds-nya dengan perubahan datanya
        'coba lakukan penyimpanan
        RaiseEvent FormBeforeSave(obj_Id)

        ' Ending the pending edit pushes the last typed value into the row first; without it,
        ' GetChanges could miss that value.
        Me.BindingContext(tbl_MstEmployee_Temp).EndCurrentEdit()
        Dim tbl_MstEmployee_Changes As DataTable = tbl_MstEmployee_Temp.GetChanges

        ' The grid's EndEdit commits the cell being edited, then the binding manager commits the
        ' row, for each detail table in turn.
        DgvMstEmployeeeducation.EndEdit()
        Me.BindingContext(tbl_MstEmployeeeducation).EndCurrentEdit()
        Dim tbl_MstEmployeeeducation_Changes As DataTable = tbl_MstEmployeeeducation.GetChanges

        DgvMstEmployeetrainingexp.EndEdit()
        Me.BindingContext(tbl_MstEmployeetrainingexp).EndCurrentEdit()
        Dim tbl_MstEmployeetrainingexp_Changes As DataTable = tbl_MstEmployeetrainingexp.GetChanges

        DgvMstEmployeefamily.EndEdit()
        Me.BindingContext(tbl_MstEmployeefamily).EndCurrentEdit()
        Dim tbl_MstEmployeefamily_Changes As DataTable = tbl_MstEmployeefamily.GetChanges

        DgvMstEmployeeworkexp.EndEdit()
        Me.BindingContext(tbl_MstEmployeeworkexp).EndCurrentEdit()
        Dim tbl_MstEmployeeworkexp_Changes As DataTable = tbl_MstEmployeeworkexp.GetChanges

        DgvMstEmployeerelation.EndEdit()
        Me.BindingContext(tbl_MstEmployeerelation).EndCurrentEdit()
        Dim tbl_MstEmployeerelation_Changes As DataTable = tbl_MstEmployeerelation.GetChanges

        DgvMstEmployeecontract.EndEdit()
        Me.BindingContext(tbl_MstEmployeecontract).EndCurrentEdit()
        Dim tbl_MstEmployeecontract_Changes As DataTable = tbl_MstEmployeecontract.GetChanges

        DgvMstEmployeemutation.EndEdit()
        Me.BindingContext(tbl_MstEmployeemutation).EndCurrentEdit()
        Dim tbl_MstEmployeemutation_Changes As DataTable = tbl_MstEmployeemutation.GetChanges

        DgvMstEmployeeRekening.EndEdit()
        Me.BindingContext(tbl_MstEmployeerekening).EndCurrentEdit()
        Dim tbl_MstEmployeerekening_Changes As DataTable = tbl_MstEmployeerekening.GetChanges

        ' Any one table with changes is enough to send.
        If Not tbl_MstEmployee_Changes Is Nothing _
            Or Not tbl_MstEmployeeeducation_Changes Is Nothing _
            Or Not tbl_MstEmployeetrainingexp_Changes Is Nothing _
            Or Not tbl_MstEmployeefamily_Changes Is Nothing _
            Or Not tbl_MstEmployeeworkexp_Changes Is Nothing _
            Or Not tbl_MstEmployeerelation_Changes Is Nothing _
            Or Not tbl_MstEmployeecontract_Changes Is Nothing _
            Or Not tbl_MstEmployeemutation_Changes Is Nothing _
            Or Not tbl_MstEmployeerekening_Changes Is Nothing Then

            Try
                ' For a new record this is whatever the id box holds, "" unless something was
                ' typed there.
                obj_Id = tbl_MstEmployee_Temp.Rows(0).Item("employee_id") '1. ambil dulu id-nya
                ' Read before the save, which leaves the row Unchanged; it decides how the saved
                ' record goes into the list below.
                MasterDataState = tbl_MstEmployee_Temp.Rows(0).RowState

                If Not tbl_MstEmployee_Changes Is Nothing Then
                    ' Each change table goes into the DataSet under a fixed name ending in _Temp,
                    ' which is how the service tells the tables apart.
                    ds.Tables.Add(tbl_MstEmployee_Changes)
                    ds.Tables(ds.Tables.Count - 1).TableName = "tbl_MstEmployee_Temp"
                End If
                If Not tbl_MstEmployeeEducation_Changes Is Nothing Then
                    For r = 0 To tbl_MstEmployeeEducation.Rows.Count - 1
                        If tbl_MstEmployeeEducation.Rows(r).RowState = DataRowState.Added Then
                            tbl_MstEmployeeEducation.Rows(r).Item("employee_id") = obj_Id
                        End If
                    Next
                    ds.Tables.Add(tbl_MstEmployeeEducation_Changes)
                    ds.Tables(ds.Tables.Count - 1).TableName = "tbl_MstEmployeeEducation_Temp"
                End If

                If Not tbl_MstEmployeetrainingexp_Changes Is Nothing Then
                    For r = 0 To tbl_MstEmployeetrainingexp.Rows.Count - 1
                        If tbl_MstEmployeetrainingexp.Rows(r).RowState = DataRowState.Added Then
                            tbl_MstEmployeetrainingexp.Rows(r).Item("employee_id") = obj_Id
                        End If
                    Next
                    ds.Tables.Add(tbl_MstEmployeetrainingexp_Changes)
                    ds.Tables(ds.Tables.Count - 1).TableName = "tbl_MstEmployeetrainingexp_Temp"
                End If

                If Not tbl_MstEmployeefamily_Changes Is Nothing Then
                    For r = 0 To tbl_MstEmployeefamily.Rows.Count - 1
                        If tbl_MstEmployeefamily.Rows(r).RowState = DataRowState.Added Then
                            tbl_MstEmployeefamily.Rows(r).Item("employee_id") = obj_Id
                        End If
                    Next
                    ds.Tables.Add(tbl_MstEmployeefamily_Changes)
                    ds.Tables(ds.Tables.Count - 1).TableName = "tbl_MstEmployeefamily_Temp"
                End If

                If Not tbl_MstEmployeeworkexp_Changes Is Nothing Then
                    For r = 0 To tbl_MstEmployeeworkexp.Rows.Count - 1
                        If tbl_MstEmployeeworkexp.Rows(r).RowState = DataRowState.Added Then
                            tbl_MstEmployeeworkexp.Rows(r).Item("employee_id") = obj_Id
                        End If
                    Next
                    ds.Tables.Add(tbl_MstEmployeeworkexp_Changes)
                    ds.Tables(ds.Tables.Count - 1).TableName = "tbl_MstEmployeeworkexp_Temp"
                End If

                If Not tbl_MstEmployeerelation_Changes Is Nothing Then
                    For r = 0 To tbl_MstEmployeerelation.Rows.Count - 1
                        If tbl_MstEmployeerelation.Rows(r).RowState = DataRowState.Added Then
                            tbl_MstEmployeerelation.Rows(r).Item("employee_id") = obj_Id
                        End If
                    Next
                    ds.Tables.Add(tbl_MstEmployeerelation_Changes)
                    ds.Tables(ds.Tables.Count - 1).TableName = "tbl_MstEmployeerelation_Temp"
                End If

                If Not tbl_MstEmployeecontract_Changes Is Nothing Then
                    For r = 0 To tbl_MstEmployeecontract.Rows.Count - 1
                        If tbl_MstEmployeecontract.Rows(r).RowState = DataRowState.Added Then
                            tbl_MstEmployeecontract.Rows(r).Item("employee_id") = obj_Id
                        End If
                    Next
                    ds.Tables.Add(tbl_MstEmployeecontract_Changes)
                    ds.Tables(ds.Tables.Count - 1).TableName = "tbl_MstEmployeecontract_Temp"
                End If

                If Not tbl_MstEmployeemutation_Changes Is Nothing Then
                    For r = 0 To tbl_MstEmployeemutation.Rows.Count - 1
                        If tbl_MstEmployeemutation.Rows(r).RowState = DataRowState.Added Then
                            tbl_MstEmployeemutation.Rows(r).Item("employee_id") = obj_Id
                        End If
                    Next
                    ds.Tables.Add(tbl_MstEmployeemutation_Changes)
                    ds.Tables(ds.Tables.Count - 1).TableName = "tbl_MstEmployeemutation_Temp"
                End If

                If Not tbl_MstEmployeerekening_Changes Is Nothing Then
                    For r = 0 To tbl_MstEmployeerekening.Rows.Count - 1
                        If tbl_MstEmployeerekening.Rows(r).RowState = DataRowState.Added Then
                            tbl_MstEmployeerekening.Rows(r).Item("employee_id") = obj_Id
                        End If
                    Next
                    ds.Tables.Add(tbl_MstEmployeerekening_Changes)
                    ds.Tables(ds.Tables.Count - 1).TableName = "tbl_MstEmployeerekening_Temp"
                End If

                ' A False answer from the service becomes an exception, so it takes the same
                ' failure path and message as any other error.
                AllowToSave = wsDataset.uiMstEmployee_Save(ds, CStr(obj_Id), UserName)
                If Not AllowToSave Then Throw New Exception("Cannot Save Data")
                'masukkan ke master

                If Not tbl_MstEmployee_Changes Is Nothing Then
                    ' The edit table is rebuilt from the master table in ds and accepted, so it
                    ' ends Unchanged.
                    tbl_MstEmployee_Temp.Clear()
                    tbl_MstEmployee_Temp.Merge(ds.Tables("tbl_MstEmployee_Temp"))
                    tbl_MstEmployee_Temp.AcceptChanges()
                End If

                ' A new record is appended to the list, and a changed one replaces the list row at
                ' the current position; setting Position to Count puts the list on its last row,
                ' where the merged record sits.
                Select Case MasterDataState
                    Case DataRowState.Added
                        tbl_MstEmployee.Merge(tbl_MstEmployee_Temp)
                        Me.BindingContext(tbl_MstEmployee).Position = Me.BindingContext(tbl_MstEmployee).Count
                    Case DataRowState.Modified
                        Dim Pos As Integer = Me.BindingContext(tbl_MstEmployee).Position
                        ' Pos is the list row of the record that was opened, since the grid and
                        ' the list share one binding position.
                        tbl_MstEmployee.Rows.RemoveAt(Pos)
                        tbl_MstEmployee.Merge(tbl_MstEmployee_Temp)
                        Me.BindingContext(tbl_MstEmployee).Position = Me.BindingContext(tbl_MstEmployee).Count
                End Select

                ' Reopened only after the list holds the saved record at the current position, so a
                ' new employee is reopened from its own list row with its detail rows as stored. The
                ' reopen forgets a picked photo (FormAfterOpenRow); the one picked for this record is
                ' kept for the uploads below and in FormAfterSave.
                Dim photoFile As String = nmfl
                uiMstEmployee_RefreshPosition()
                nmfl = photoFile

                saveResult = FormSaveResult.SaveSuccess
                If SHOW_SAVE_CONFIRMATION Then MessageBox.Show("Data Saved", mUiName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' UploadFile sends the picked file through the web service, and FormAfterSave then
                ' sends it to the photo server as well.
                If nmfl <> "" Then
                    UploadFile(nmfl)
                End If
            Catch ex As Exception
                ' Any failure, including the service refusing, leaves the tables holding their
                ' changes, so the user can correct the data and save again.
                saveResult = FormSaveResult.SaveError
                MessageBox.Show("Data Cannot Be Saved" & vbNewLine & ex.Message, mUiName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally

            End Try
        Else
            ' Nochanges is still passed to FormAfterSave.
            saveResult = FormSaveResult.Nochanges
            'supaya hanya ditampilkan sekali
            If SHOW_SAVE_CONFIRMATION Then MessageBox.Show("All changes has been saved", mUiName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ' Raised on every path: success, error, or nothing to save.
        RaiseEvent FormAfterSave(obj_Id, saveResult)

        Cursor = Cursors.Arrow
    End Function

    Private Function uiMstEmployee_SaveRelation(ByRef dbConn As OleDbConnection, ByRef dbTrans As OleDbTransaction, ByRef employee_id As Object, _
        ByVal objTbl As DataTable, ByVal MasterDataState As DataRowState) As Boolean

        Dim dbCmdI As New OleDbCommand("empMstEmployeerelation_Insert", dbConn)
        dbCmdI.CommandType = CommandType.StoredProcedure
        dbCmdI.Parameters.Add(New OleDbParameter("@employee_id", OleDbType.VarWChar, 100))
        dbCmdI.Parameters.Add(New OleDbParameter("@employeerelation_id", OleDbType.VarWChar, 100, "employeerelation_id"))
        dbCmdI.Parameters.Add(New OleDbParameter("@employeerelation_name", OleDbType.VarWChar, 100, "employeerelation_name"))
        dbCmdI.Parameters.Add(New OleDbParameter("@employeerelation_relation", OleDbType.VarWChar, 100, "employeerelation_relation"))
        dbCmdI.Parameters.Add(New OleDbParameter("@employeerelation_address", OleDbType.VarWChar, 400, "employeerelation_address"))
        dbCmdI.Parameters.Add(New OleDbParameter("@employeerelation_phone", OleDbType.VarWChar, 100, "employeerelation_phone"))
        dbCmdI.Parameters.Add(New OleDbParameter("@employeerelation_phonenumber", OleDbType.VarWChar, 100, "employeerelation_phonenumber"))

        dbCmdI.Parameters("@employee_id").Value = CStr(employee_id)

        Dim dbCmdU As New OleDbCommand("empMstEmployeerelation_Update", dbConn)
        dbCmdU.CommandType = CommandType.StoredProcedure
        dbCmdU.Parameters.Add(New OleDbParameter("@employee_id", OleDbType.VarWChar, 100))
        dbCmdU.Parameters.Add(New OleDbParameter("@employeerelation_id", OleDbType.VarWChar, 100, "employeerelation_id"))
        dbCmdU.Parameters.Add(New OleDbParameter("@employeerelation_name", OleDbType.VarWChar, 100, "employeerelation_name"))
        dbCmdU.Parameters.Add(New OleDbParameter("@employeerelation_relation", OleDbType.VarWChar, 100, "employeerelation_relation"))
        dbCmdU.Parameters.Add(New OleDbParameter("@employeerelation_address", OleDbType.VarWChar, 400, "employeerelation_address"))
        dbCmdU.Parameters.Add(New OleDbParameter("@employeerelation_phone", OleDbType.VarWChar, 100, "employeerelation_phone"))
        dbCmdU.Parameters.Add(New OleDbParameter("@employeerelation_phonenumber", OleDbType.VarWChar, 100, "employeerelation_phonenumber"))

        dbCmdU.Parameters("@employee_id").Value = CStr(employee_id)

        Dim dbCmdD As New OleDbCommand("empMstEmployeerelation_Delete", dbConn)
        dbCmdD.CommandType = CommandType.StoredProcedure
        dbCmdD.Parameters.Add(New OleDbParameter("@employee_id", OleDbType.VarWChar, 100))
        dbCmdD.Parameters.Add(New OleDbParameter("@employeerelation_id", OleDbType.VarWChar, 100, "employeerelation_id"))
        dbCmdD.Parameters.Add(New OleDbParameter("@employeerelation_name", OleDbType.VarWChar, 100, "employeerelation_name"))
        dbCmdD.Parameters.Add(New OleDbParameter("@employeerelation_relation", OleDbType.VarWChar, 100, "employeerelation_relation"))
        dbCmdD.Parameters.Add(New OleDbParameter("@employeerelation_address", OleDbType.VarWChar, 400, "employeerelation_address"))
        dbCmdD.Parameters.Add(New OleDbParameter("@employeerelation_phone", OleDbType.VarWChar, 100, "employeerelation_phone"))
        dbCmdD.Parameters.Add(New OleDbParameter("@employeerelation_phonenumber", OleDbType.VarWChar, 100, "employeerelation_phonenumber"))

        dbCmdD.Parameters("@employee_id").Value = CStr(employee_id)

        ' All three commands join the transaction passed in; committing or rolling it back is left
        ' to the caller.
        dbCmdI.Transaction = dbTrans
        dbCmdU.Transaction = dbTrans
        dbCmdD.Transaction = dbTrans

        Dim da As New OleDbDataAdapter
        da.UpdateCommand = dbCmdU
        da.InsertCommand = dbCmdI
        da.DeleteCommand = dbCmdD

        Try
            ' The first failing row stops the update, and the error is rethrown with the table
            ' named in its message.
            da.Update(objTbl)
        Catch OleDbex As OleDbException
            Throw New Exception("Error Saving Data at Me.uiMstEmployee_SaveDetil(tbl_MstEmployeerelation_Changes)" + vbNewLine + _
            "OLE DB Error: " + OleDbex.Message)
        Catch ex As Exception
            Throw New Exception("Error Saving Data at Me.uiMstEmployee_SaveDetil(tbl_MstEmployeerelation_Changes)" + vbNewLine + _
            ex.Message)
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Prints or previews the employees selected in the list through PrnEmployeeReport; with no
    ''' selection it sets WarningMessage instead.
    ''' </summary>
    Private Function uiMstEmployee_Print(ByVal preview As Boolean) As Boolean
        Dim prn As New PrnEmployeeReport
        Dim selectedRows As DataGridViewSelectedRowCollection = Nothing
        Dim irv As Integer
        If DgvMstEmployee.SelectedRows.Count <= 0 Then
            WarningMessage = "Belum ada data yang dipilih"
        Else
            ' Every pass assigns the same collection, so selectedRows ends up as the whole selection.
            For irv = 0 To DgvMstEmployee.SelectedRows.Count - 1
                selectedRows = DgvMstEmployee.SelectedRows
            Next
            prn.Prepare(Me, selectedRows)
            If preview Then
                prn.PreviewDocuments()
            Else
                prn.PrintDocuments()
            End If
        End If
    End Function

    ''' <summary>
    ''' Asks once, then on Yes deletes the list's current row through DeleteRow; FormBeforeDelete
    ''' and FormAfterDelete are raised whether or not anything was deleted.
    ''' </summary>
    Private Function uiMstEmployee_Delete() As Boolean
        Dim DeleteConf As String = ""
        Dim obj_Id As Object = New Object

        Cursor = Cursors.WaitCursor

        RaiseEvent FormBeforeDelete(obj_Id)
        Cursor = Cursors.WaitCursor

        If Not DgvMstEmployee.CurrentRow Is Nothing Then
            ' MessageBox returns a DialogResult, stored here as text and compared with vbYes,
            ' which has the same numeric value 6 as DialogResult.Yes.
            DeleteConf = MessageBox.Show("Are you sure want to delete data ?", mUiName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If DeleteConf = vbYes Then
                uiMstEmployee_DeleteRow(DgvMstEmployee.CurrentRow.Index)
                uiMstEmployee_RowDetilDelete()
            End If
        End If

        RaiseEvent FormAfterDelete(obj_Id)
        Cursor = Cursors.Arrow
    End Function


    ''' <summary>
    ''' Deletes the record on the server through the web service, then removes its list row and
    ''' opens a neighbouring one so the Data tab does not stay on a deleted record.
    ''' </summary>
    Private Function uiMstEmployee_DeleteRow(ByVal rowIndex As Integer) As Boolean
        ' The id comes from the edit box, so it is the record last opened rather than a value read
        ' from rowIndex.
        Dim employee_id As String = obj_Employee_id.Text
        Dim rowPos As Integer

        Try
            wsDataset.uiMstEmployee_DeleteRow(employee_id, UserName)

            ' Example with rows A, B, C: deleting A opens B, then removes A; deleting C opens B,
            ' then removes C; deleting B removes it first, so index 1 now holds C, which is then
            ' opened.
            If DgvMstEmployee.Rows.Count > 1 Then
                If rowIndex = 0 Then
                    'kondisi dimana kita hapus, posisi berada di row paling atas
                    rowPos = rowIndex + 1
                    uiMstEmployee_OpenRow(rowPos)
                    tbl_MstEmployee.Rows.RemoveAt(rowIndex)
                ElseIf rowIndex = DgvMstEmployee.Rows.Count - 1 Then
                    'kondisi dimana kita hapus, posisi berada di row paling bawah
                    rowPos = rowIndex - 1
                    uiMstEmployee_OpenRow(rowPos)
                    tbl_MstEmployee.Rows.RemoveAt(rowIndex)
                Else
                    tbl_MstEmployee.Rows.RemoveAt(rowIndex)
                    uiMstEmployee_OpenRow(rowIndex)
                End If
            Else
                ' The last remaining row: the edit table is emptied, which blanks the bound
                ' controls.
                tbl_MstEmployee_Temp.Clear()
                tbl_MstEmployee.Rows.RemoveAt(rowIndex)
            End If
        Catch oleex As OleDbException
            MessageBox.Show(oleex.Message, "OLE DB Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Function




    ''' <summary>
    ''' Same checks as First; at row 0 nothing moves and nothing reopens.
    ''' </summary>
    Private Function uiMstEmployee_Prev() As Boolean
        Dim Message As String = "Data has been changed. " & vbCrLf & "Save data changes before move to previous record ?"

        Dim idx As Integer
        Dim IsContinue As Boolean

        idx = ftabMain.SelectedIndex

        If DgvMstEmployee.Rows.Count <= 0 Then Exit Function

        If idx = 1 Then

            If DATA_ISLOCKED Then
                IsContinue = True
            Else
                IsContinue = uiMstEmployee_ConfirmSaveBeforeMove(Message)
            End If

        Else
            IsContinue = True
        End If

        If IsContinue Then
            If DgvMstEmployee.CurrentCell.RowIndex > 0 Then
                DgvMstEmployee.CurrentCell = DgvMstEmployee.Item(1, DgvMstEmployee.CurrentCell.RowIndex - 1)
                uiMstEmployee_RefreshPosition()
            End If
        End If

    End Function

    ''' <summary>
    ''' Same checks as First; on the last row nothing moves and nothing reopens.
    ''' </summary>
    Private Function uiMstEmployee_Next() As Boolean
        Dim Message As String = "Data has been changed. " & vbCrLf & "Save data changes before move to next record ?"

        Dim idx As Integer
        Dim IsContinue As Boolean

        idx = ftabMain.SelectedIndex

        If DgvMstEmployee.Rows.Count <= 0 Then Exit Function

        If idx = 1 Then
            If DATA_ISLOCKED Then
                IsContinue = True
            Else
                IsContinue = uiMstEmployee_ConfirmSaveBeforeMove(Message)
            End If
        Else
            IsContinue = True
        End If

        If IsContinue Then
            If DgvMstEmployee.CurrentCell.RowIndex < DgvMstEmployee.Rows.Count - 1 Then
                DgvMstEmployee.CurrentCell = DgvMstEmployee.Item(1, DgvMstEmployee.CurrentCell.RowIndex + 1)
                uiMstEmployee_RefreshPosition()
            End If
        End If

    End Function


    ''' <summary>
    ''' Same checks as First, then moves to the last row of the current page.
    ''' </summary>
    Private Function uiMstEmployee_Last() As Boolean
        Dim Message As String = "Data has been changed. " & vbCrLf & "Save data changes before move to next record ?"

        Dim idx As Integer
        Dim IsContinue As Boolean

        idx = ftabMain.SelectedIndex

        If DgvMstEmployee.Rows.Count <= 0 Then Exit Function

        If idx = 1 Then
            If DATA_ISLOCKED Then
                IsContinue = True
            Else
                IsContinue = uiMstEmployee_ConfirmSaveBeforeMove(Message)
            End If
        Else
            IsContinue = True
        End If

        If IsContinue Then
            DgvMstEmployee.CurrentCell = DgvMstEmployee.Item(1, DgvMstEmployee.Rows.Count - 1)
            uiMstEmployee_RefreshPosition()
        End If

    End Function

    ''' <summary>
    ''' On the Data tab this reopens the list's current row; on the List tab the grid already shows
    ''' the new position, so nothing more is needed.
    ''' </summary>
    Private Function uiMstEmployee_RefreshPosition() As Boolean
        If ftabMain.SelectedIndex = 1 Then
            uiMstEmployee_OpenRow(DgvMstEmployee.CurrentRow.Index)
        End If

    End Function

    ''' <summary>
    ''' Returns True when the caller may move on. It returns True at once when prompting is off or
    ''' every table's size matches its snapshot; otherwise, if GetChanges still finds changes, it
    ''' asks Yes, No or Cancel. No returns True and Cancel returns False.
    ''' </summary>
    Private Function uiMstEmployee_ConfirmSaveBeforeMove(ByVal Message As String) As Boolean
        'Message -> change based on "Saving agreement"

        If Not bolConfirmSaveBeforeMove Then Return True

        Dim iCon As New OleDbConnection(DSN)
        Dim iTran As OleDbTransaction
        Dim NewID As Object = New Object

        Dim MasterDataState As DataRowState
        Dim IsTheSame As Boolean
        Dim IsContinue As Boolean = True

        Dim IsChanged As Boolean = False
        Dim Msg As DialogResult
        Dim IsSaved As FormSaveResult

        Dim tbl_MstEmployee_Temp_Change As DataTable

        Dim tbl_MstEmployeeeducation_Change As DataTable
        Dim tbl_MstEmployeetrainingexp_Change As DataTable
        Dim tbl_MstEmployeefamily_Change As DataTable
        Dim tbl_MstEmployeeworkexp_Change As DataTable
        Dim tbl_MstEmployeerelation_Change As DataTable

        Dim tbl_MstEmployeemutation_Change As DataTable
        Dim tbl_MstEmployeerekening_Change As DataTable


        Dim i, x, y, z, q, ib As Integer

        BindingContext(tbl_MstEmployee_Temp).EndCurrentEdit()

        BindingContext(tbl_MstEmployeeeducation).EndCurrentEdit()
        BindingContext(tbl_MstEmployeetrainingexp).EndCurrentEdit()
        BindingContext(tbl_MstEmployeefamily).EndCurrentEdit()
        BindingContext(tbl_MstEmployeeworkexp).EndCurrentEdit()
        BindingContext(tbl_MstEmployeerelation).EndCurrentEdit()
        BindingContext(tbl_MstEmployeecontract).EndCurrentEdit()

        BindingContext(tbl_MstEmployeemutation).EndCurrentEdit()
        BindingContext(tbl_MstEmployeerekening).EndCurrentEdit()

        ' GetDataTableSize of each table is compared with the snapshot taken at the last open or
        ' new record; equal sizes for all nine tables count as unchanged, and no question is
        ' asked.
        If clsUtil.GetDataTableSize(tbl_MstEmployee_Temp) = tbl_MstEmployee_Temp_Size And _
        clsUtil.GetDataTableSize(tbl_MstEmployeeeducation) = tbl_MstEmployeeeducation_Size And _
        clsUtil.GetDataTableSize(tbl_MstEmployeetrainingexp) = tbl_MstEmployeetrainingexp_Size And _
        clsUtil.GetDataTableSize(tbl_MstEmployeefamily) = tbl_MstEmployeefamily_Size And _
        clsUtil.GetDataTableSize(tbl_MstEmployeeworkexp) = tbl_MstEmployeeworkexp_Size And _
        clsUtil.GetDataTableSize(tbl_MstEmployeerelation) = tbl_MstEmployeerelation_Size And _
        clsUtil.GetDataTableSize(tbl_MstEmployeecontract) = tbl_MstEmployeecontract_Size And _
        clsUtil.GetDataTableSize(tbl_MstEmployeemutation) = TBL_MstEmployeemutation_Size And _
        clsUtil.GetDataTableSize(tbl_MstEmployeerekening) = tbl_MstEmployeerekening_Size _
        Then
            IsChanged = False
            Return True
        End If

        IsChanged = True

        IsTheSame = (DgvMstEmployee.CurrentCell Is Nothing) And Not IsChanged

        If Not IsTheSame Then

            BindingContext(tbl_MstEmployee_Temp).EndCurrentEdit()
            tbl_MstEmployee_Temp_Change = tbl_MstEmployee_Temp.GetChanges


            DgvMstEmployeeeducation.EndEdit()
            BindingContext(tbl_MstEmployeeeducation).EndCurrentEdit()
            tbl_MstEmployeeeducation_Change = tbl_MstEmployeeeducation.GetChanges

            DgvMstEmployeetrainingexp.EndEdit()
            BindingContext(tbl_MstEmployeetrainingexp).EndCurrentEdit()
            tbl_MstEmployeetrainingexp_Change = tbl_MstEmployeetrainingexp.GetChanges

            DgvMstEmployeefamily.EndEdit()
            BindingContext(tbl_MstEmployeefamily).EndCurrentEdit()
            tbl_MstEmployeefamily_Change = tbl_MstEmployeefamily.GetChanges

            DgvMstEmployeeworkexp.EndEdit()
            BindingContext(tbl_MstEmployeeworkexp).EndCurrentEdit()
            tbl_MstEmployeeworkexp_Change = tbl_MstEmployeeworkexp.GetChanges

            DgvMstEmployeerelation.EndEdit()
            BindingContext(tbl_MstEmployeerelation).EndCurrentEdit()
            tbl_MstEmployeerelation_Change = tbl_MstEmployeerelation.GetChanges

            DgvMstEmployeemutation.EndEdit()
            BindingContext(tbl_MstEmployeemutation).EndCurrentEdit()
            tbl_MstEmployeemutation_Change = tbl_MstEmployeemutation.GetChanges

            DgvMstEmployeeRekening.EndEdit()
            BindingContext(tbl_MstEmployeerekening).EndCurrentEdit()
            tbl_MstEmployeerekening_Change = tbl_MstEmployeerekening.GetChanges

            ' Sizes can differ while GetChanges finds nothing; in that case the move goes ahead
            ' without asking.
            IsTheSame = (tbl_MstEmployee_Temp_Change Is Nothing) And _
            (tbl_MstEmployeeeducation_Change Is Nothing) And _
            (tbl_MstEmployeetrainingexp_Change Is Nothing) And _
            (tbl_MstEmployeefamily_Change Is Nothing) And _
            (tbl_MstEmployeeworkexp_Change Is Nothing) And _
            (tbl_MstEmployeerelation_Change Is Nothing) And _
            (tbl_MstEmployeemutation_Change Is Nothing) And _
            (tbl_MstEmployeerekening_Change Is Nothing)

            If Not IsTheSame Then

                ' Yes runs the save steps below, No returns True without saving, and Cancel
                ' returns False so the user stays on the record.
                Msg = MessageBox.Show(Message, mUiName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

                Select Case Msg

                    Case DialogResult.Yes
                        RaiseEvent FormBeforeSave(NewID)

                        iTran = iCon.BeginTransaction()
                        Try
                            MasterDataState = tbl_MstEmployee_Temp.Rows(0).RowState
                            NewID = tbl_MstEmployee_Temp.Rows(0)("employee_id")

                            If Not tbl_MstEmployee_Temp_Change Is Nothing Then
                                If Not uiMstEmployee_ConfirmSaveBeforeMove Then Throw New Exception("Cannot Save Master Data")
                                tbl_MstEmployee_Temp.AcceptChanges()
                            End If

                            If Not tbl_MstEmployeeeducation_Change Is Nothing Then
                                For x = 0 To tbl_MstEmployeeeducation.Rows.Count - 1
                                    If tbl_MstEmployeeeducation.Rows(x).RowState = DataRowState.Added Then
                                        tbl_MstEmployeeeducation.Rows(x)("employee_id") = NewID
                                    End If
                                Next

                                If Not uiMstEmployee_ConfirmSaveBeforeMove Then Throw New Exception("Cannot Save Detil Data")
                                tbl_MstEmployeeeducation.AcceptChanges()
                            End If

                            If Not tbl_MstEmployeetrainingexp_Change Is Nothing Then
                                For y = 0 To tbl_MstEmployeetrainingexp.Rows.Count - 1
                                    If tbl_MstEmployeetrainingexp.Rows(y).RowState = DataRowState.Added Then
                                        tbl_MstEmployeetrainingexp.Rows(y)("employee_id") = NewID
                                    End If
                                Next

                                If Not uiMstEmployee_ConfirmSaveBeforeMove Then Throw New Exception("Cannot Save Training Exp Data")

                                tbl_MstEmployeetrainingexp.AcceptChanges()
                            End If

                            If Not tbl_MstEmployeefamily_Change Is Nothing Then
                                For i = 0 To tbl_MstEmployeefamily.Rows.Count - 1
                                    If tbl_MstEmployeefamily.Rows(i).RowState = DataRowState.Added Then
                                        tbl_MstEmployeefamily.Rows(i)("employee_id") = NewID
                                    End If
                                Next

                                If Not uiMstEmployee_ConfirmSaveBeforeMove Then Throw New Exception("Cannot Save Family Data")
                                tbl_MstEmployeefamily.AcceptChanges()
                            End If

                            If Not tbl_MstEmployeeworkexp_Change Is Nothing Then
                                For z = 0 To tbl_MstEmployeeworkexp.Rows.Count - 1
                                    If tbl_MstEmployeeworkexp.Rows(z).RowState = DataRowState.Added Then
                                        tbl_MstEmployeeworkexp.Rows(z)("employee_id") = NewID
                                    End If
                                Next

                                If Not uiMstEmployee_ConfirmSaveBeforeMove Then Throw New Exception("Cannot Save Work Exp Data")
                                tbl_MstEmployeeworkexp.AcceptChanges()
                            End If

                            If Not tbl_MstEmployeerelation_Change Is Nothing Then
                                For q = 0 To tbl_MstEmployeerelation.Rows.Count - 1
                                    If tbl_MstEmployeerelation.Rows(q).RowState = DataRowState.Added Then
                                        tbl_MstEmployeerelation.Rows(q)("employee_id") = NewID
                                    End If
                                Next

                                If Not uiMstEmployee_ConfirmSaveBeforeMove Then Throw New Exception("Cannot Save Detil Data")
                                tbl_MstEmployeerelation.AcceptChanges()
                            End If

                            If Not tbl_MstEmployeemutation_Change Is Nothing Then
                                For q = 0 To tbl_MstEmployeemutation.Rows.Count - 1
                                    If tbl_MstEmployeemutation.Rows(q).RowState = DataRowState.Added Then
                                        tbl_MstEmployeemutation.Rows(q)("employee_id") = NewID
                                    End If
                                Next

                                If Not uiMstEmployee_ConfirmSaveBeforeMove Then Throw New Exception("Cannot Save Detil Data")
                                tbl_MstEmployeemutation.AcceptChanges()
                            End If

                            If Not tbl_MstEmployeerekening_Change Is Nothing Then
                                For ib = 0 To tbl_MstEmployeerekening.Rows.Count - 1
                                    If tbl_MstEmployeerekening.Rows(ib).RowState = DataRowState.Added Then
                                        tbl_MstEmployeerekening.Rows(ib)("employee_id") = NewID
                                    End If
                                Next

                                If Not uiMstEmployee_ConfirmSaveBeforeMove Then Throw New Exception("Cannot Save Detil Data")
                                tbl_MstEmployeerekening.AcceptChanges()
                            End If

                            iTran.Commit()
                            IsSaved = FormSaveResult.SaveSuccess

                            If SHOW_SAVE_CONFIRMATION Then
                                MessageBox.Show("Data Saved", mUiName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                            IsContinue = True
                        Catch Ex As Exception
                            iTran.Rollback()
                            IsSaved = FormSaveResult.SaveError
                            MessageBox.Show("Data Cannot Be Saved" & vbCrLf & Ex.Message, mUiName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            IsContinue = False

                        End Try
                        RaiseEvent FormAfterSave(NewID, IsSaved)
                    Case DialogResult.No
                        IsContinue = True

                    Case DialogResult.Cancel
                        IsContinue = False

                End Select

            Else
                IsContinue = True
            End If

        End If

        Return IsContinue
    End Function

    ''' <summary>
    ''' Checks the required fields in a fixed order and stops at the first failure: that control
    ''' gets the error mark, a message box names the problem, and True is returned so btnSave_Click
    ''' skips the save. Controls before the failing one are cleared of earlier marks; those after it
    ''' keep whatever mark they had.
    ''' </summary>
    Private Function uiMstEmployee_FormError() As Boolean
        Dim strErrorMsg As String
        Dim IsError As Boolean

        Try
            strErrorMsg = ""
            IsError = False


            If obj_Employee_personalid.Text = "" Then
                strErrorMsg = "NIK Can't be Empty!!!"
                objFormError.SetError(obj_Employee_personalid, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_personalid, "")
            End If

            If obj_Employee_name.Text = "" Then
                strErrorMsg = "Employee Name Can't be Empty!!!"
                objFormError.SetError(obj_Employee_name, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_name, "")
            End If

            If obj_Employee_npwp.Text = "" Then
                strErrorMsg = "NPWP Can't be Empty!!!"
                objFormError.SetError(obj_Employee_npwp, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_npwp, "")
            End If

            ' A new record starts with today's date from NewData, so its entry date must be
            ' changed before its first save is accepted.
            If obj_Employee_entrydate.Text = "" Or Convert.ToDateTime(obj_Employee_entrydate.Text) = Today Then
                strErrorMsg = "Entrydate Can't Now!!!"
                objFormError.SetError(obj_Employee_entrydate, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_entrydate, "")
            End If

            If obj_Employee_Idno.Text = "" Then
                strErrorMsg = "ID Number Can't be Empty!!!"
                objFormError.SetError(obj_Employee_Idno, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_Idno, "")
            End If

            ' "0" is the value of each combo's default row, which counts as nothing chosen.
            If obj_employeetype_id.SelectedValue = "0" Then
                strErrorMsg = "Please Select Status!!!"
                objFormError.SetError(obj_employeetype_id, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_employeetype_id, "")
            End If

            If obj_employeetypedetail_id.SelectedValue = "0" Then
                strErrorMsg = "Please Select Status detil!!!"
                objFormError.SetError(obj_employeetypedetail_id, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_employeetypedetail_id, "")
            End If

            If obj_Company_id.SelectedValue = "0" Then
                strErrorMsg = "Please Select Company!!!"
                objFormError.SetError(obj_Company_id, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Company_id, "")
            End If

            If obj_Office_id.SelectedValue = "0" Then
                strErrorMsg = "Please Select Office!!!"
                objFormError.SetError(obj_Office_id, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Office_id, "")
            End If

            If obj_group_id.SelectedValue = "0" Then
                strErrorMsg = "Please Select Group!!!"
                objFormError.SetError(obj_group_id, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_group_id, "")
            End If

            If obj_companygroup_id.SelectedValue = "0" Then
                strErrorMsg = "Please Select Group Company!!!"
                objFormError.SetError(obj_companygroup_id, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_companygroup_id, "")
            End If
            If obj_Division_id.SelectedValue = "0" Then
                strErrorMsg = "Please Select Division!!!"
                objFormError.SetError(obj_Division_id, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Division_id, "")
            End If

            If obj_Department_id.SelectedValue = "0" Then
                strErrorMsg = "Please Select Department!!!"
                objFormError.SetError(obj_Department_id, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Department_id, "")
            End If
            If obj_Unit_id.SelectedValue = "0" Then
                strErrorMsg = "Please Select Unit!!!"
                objFormError.SetError(obj_Unit_id, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Unit_id, "")
            End If

            If obj_Grade_id.SelectedValue = "0" Then
                strErrorMsg = "Please Select Grade!!!"
                objFormError.SetError(obj_Grade_id, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Grade_id, "")
            End If

            If obj_Position_id.SelectedValue = "0" Then
                strErrorMsg = "Please Select Position!!!"
                objFormError.SetError(obj_Position_id, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Position_id, "")
            End If

            If Obj_KK.Text = "" Then
                strErrorMsg = "KK Can't be Empty!!!"
                objFormError.SetError(Obj_KK, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(Obj_KK, "")
            End If

            If obj_email.Text = "" Then
                strErrorMsg = "Email Can't be Empty!!!"
                objFormError.SetError(obj_email, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_email, "")
            End If

            If obj_Employee_placeofbirthname.Text = "" Then
                strErrorMsg = "placeofbirthname Can't be Empty!!!"
                objFormError.SetError(obj_Employee_placeofbirthname, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_placeofbirthname, "")
            End If

            ' For the four fixed-item lists, an empty Text means no item is chosen.
            If obj_Employee_gender.Text = "" Then
                strErrorMsg = "Please Select Gender!!!"
                objFormError.SetError(obj_Employee_gender, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_gender, "")
            End If

            If obj_Employee_citizenship.Text = "" Then
                strErrorMsg = "citizenship Can't be Empty!!!"
                objFormError.SetError(obj_Employee_citizenship, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_citizenship, "")
            End If

            If obj_Employee_religion.Text = "" Then
                strErrorMsg = "Please Select Religion!!!"
                objFormError.SetError(obj_Employee_religion, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_religion, "")
            End If

            If obj_Employee_maritalstatus.Text = "" Then
                strErrorMsg = "Please Select Marital status!!!"
                objFormError.SetError(obj_Employee_maritalstatus, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_maritalstatus, "")
            End If

            If obj_Employee_bloodtype.Text = "" Then
                strErrorMsg = "Please Select Blood Type!!!"
                objFormError.SetError(obj_Employee_bloodtype, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_bloodtype, "")
            End If

            If obj_Employee_address1.Text = "" Then
                strErrorMsg = "Address Can't be Empty!!!"
                objFormError.SetError(obj_Employee_address1, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_address1, "")
            End If

            If obj_Employee_notelp1.Text = "" Then
                strErrorMsg = "Notelp Can't be Empty!!!"
                objFormError.SetError(obj_Employee_notelp1, strErrorMsg)
                Throw New Exception(strErrorMsg)
            Else
                objFormError.SetError(obj_Employee_notelp1, "")
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, mUiName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return True
        End Try


        Return False
    End Function
    Private Sub uiMstEmployee_GiveFeedback(ByVal sender As Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs) Handles MyBase.GiveFeedback

    End Sub




    ''' <summary>
    ''' Reads the session parameters, fills lookup tables and combos from cache, points the web
    ''' service at ServiceUrl, then builds the grids and bindings and sets the toolbar for the List
    ''' tab.
    ''' </summary>
    Private Sub uiMstEmployee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ftabMain.TabPages.Remove(Me.ftabMain_Disabled)
        ' Under Mono the list page that takes the removed page's place stays hidden until shown.
        Me.ftabMain_List.Show()

        Dim collTmp As New Collection

        ' Parameters exist only when the form is hosted in a browser; standalone, the session
        ' fields stay empty.
        If Not (Browser Is Nothing) Then
            collTmp = GetParameterCollection(Parameter)
            _PROGID = GetValueFromParameter(collTmp, "PROGID")
            _SESSIONID = GetValueFromParameter(collTmp, "SESSIONID")
            _company = GetValueFromParameter(collTmp, "company")
            _company_CANBE_CHANGED = GetBolValueFromParameter(collTmp, "company_CANBE_CHANGED")
            _company_CANBE_BROWSED = GetBolValueFromParameter(collTmp, "company_CANBE_BROWSED")
        End If

        ' Lookups load only when this is the browser's main control or when running standalone
        ' outside the named host; otherwise the combos start empty until they drop down.
        If (Not Browser Is Nothing And Me.Name = "MainControl") Or (Browser Is Nothing And Not System.Windows.Forms.Application.ProductName = "TransBrowser") Then
            MergeProgramSetting(_PROGID)

            ' Each edit combo starts with its full unfiltered list, so stored ids can show their
            ' names before any drop-down narrows the list.
            DataFillFromCache(Me.tbl_MstEmployee_company, "gc_Mstcompany_SelectComboDefault", "", "")
            ComboLink(Me.obj_Company_id, "company_id", "company_name", Me.tbl_MstEmployee_company, True)

            DataFillFromCache(Me.tbl_MstEmployee_office, "gc_MstOffice_SelectComboDefault", "", "")
            ComboLink(Me.obj_Office_id, "office_id", "office_name", Me.tbl_MstEmployee_office, True)

            DataFillFromCache(Me.tbl_MstEmployee_group, "gc_Mstgroupcompany_SelectComboDefault", "", "")
            ComboLink(Me.obj_group_id, "group_id", "group_name", Me.tbl_MstEmployee_group, True)

            DataFillFromCache(Me.tbl_MstEmployee_groupcompany, "gc_Mstgroupcompanydetil_SelectComboDefault", "", "")
            ComboLink(Me.obj_companygroup_id, "groupcompany_id", "groupcompany_name", Me.tbl_MstEmployee_groupcompany, True)

            DataFillFromCache(Me.tbl_MstEmployee_division, "gc_Mstdivision_SelectComboDefault", "", "")
            ComboLink(Me.obj_Division_id, "division_id", "division_name", Me.tbl_MstEmployee_division, True)

            DataFillFromCache(Me.tbl_MstEmployee_department, "gc_Mstdepartment_SelectComboDefault", "", "")
            ComboLink(Me.obj_Department_id, "department_id", "department_name", Me.tbl_MstEmployee_department, True)

            DataFillFromCache(Me.tbl_MstEmployee_unit, "gc_Mstunit_SelectComboDefault", "", "")
            ComboLink(Me.obj_Unit_id, "unit_id", "unit_name", Me.tbl_MstEmployee_unit, True)

            DataFillFromCache(Me.tbl_MstEmployee_grade, "gc_Mstgrade_SelectComboDefault", "", "")
            ComboLink(Me.obj_Grade_id, "grade_id", "grade_name", Me.tbl_MstEmployee_grade, True)


            DataFillFromCache(Me.tbl_MstEmployee_position, "gc_Mstposition_SelectComboDefault", "", "")
            ComboLink(Me.obj_Position_id, "position_id", "position_name", Me.tbl_MstEmployee_position, True)

            DataFillFromCache(Me.tbl_MstEmployee_employeetype, "gc_Mstemployeetype_SelectComboDefault", "", "")
            ComboLink(Me.obj_employeetype_id, "employeetype_id", "employeetype_name", Me.tbl_MstEmployee_employeetype, True)


            DataFillFromCache(Me.tbl_MstEmployee_ptkp, "gc_Mstptkp_SelectComboDefault", "", "")
            ComboLink(Me.obj_Ptkp_id, "ptkp_id", "ptkp_name", Me.tbl_MstEmployee_ptkp, True)

            DataFillFromCache(Me.tbl_MstEmployee_employeetypedetail, "gc_Mstemployeetypedetail_SelectComboDefault", "", "")
            ComboLink(Me.obj_employeetypedetail_id, "employeetypedetail_id", "employeetypedetail_name", Me.tbl_MstEmployee_employeetypedetail, True)

            ' General lookups filtered by type, used by the education, family and relation grids'
            ' combo columns.
            DataFillFromCache(Me.tbl_MstEmployee_education, "gcMstGeneral_Select", "general_type = 'Education_level'", "")
            DataFillFromCache(Me.tbl_MstEmployee_family, "gcMstGeneral_Select", "general_type = 'Family'", "")
            DataFillFromCache(Me.tbl_MstEmployee_gender, "gcMstGeneral_Select", "general_type = 'Gender'", "")
            DataFillFromCache(Me.tbl_MstEmployee_relation, "gcMstGeneral_Select", "general_type = 'Relation'", "")

            ' Separate copies for the contract and mutation grids, so refilling an edit combo's
            ' table does not change a grid's items.
            DataFillFromCache(Me.tbl_employeetype, "gc_Mstemployeetype_SelectComboDefault", "", "")
            DataFillFromCache(Me.tbl_employeetypedetail, "gc_Mstemployeetypedetail_SelectComboDefault", "", "")
            DataFillFromCache(Me.tbl_office, "gc_MstOffice_SelectComboDefault", "", "")
            DataFillFromCache(Me.tbl_group, "gc_Mstgroupcompany_SelectComboDefault", "", "")
            DataFillFromCache(Me.tbl_groupcompany, "gc_Mstgroupcompanydetil_SelectComboDefault", "", "")

            DataFillFromCache(Me.tbl_division, "gc_Mstdivision_SelectComboDefault", "", "")
            DataFillFromCache(Me.tbl_department, "gc_Mstdepartment_SelectComboDefault", "", "")
            DataFillFromCache(Me.tbl_unit, "gc_Mstunit_SelectComboDefault", "", "")
            DataFillFromCache(Me.tbl_grade, "gc_Mstgrade_SelectComboDefault", "", "")
            DataFillFromCache(Me.tbl_position, "gc_Mstposition_SelectComboDefault", "", "")

        End If

        ' Set before any call that uses wsDataset, including the open-row thread, which is given
        ' this Url.
        Me.wsDataset.Url = ServiceUrl

        If (Not Browser Is Nothing And Me.Name = "MainControl") Or (Browser Is Nothing And Not System.Windows.Forms.Application.ProductName = "TransBrowser") Then
            ' GetSetting("page") is the stored rows per page, which goes into bnrow below.
            Page = GetSetting("page")
        End If

        bnrow.Text = Page
        DgvMstEmployee.DataSource = tbl_MstEmployee
        InitLayoutUI()
        Call BindingStop() : Call BindingStart()


        ' The List tab shows first, so save, delete and the row buttons start disabled.
        tbtnSave.Enabled = False
        tbtnDel.Enabled = False
        tbtnLoad.Enabled = True
        tbtnRowAdd.Enabled = False
        tbtnRowDel.Enabled = False
        tbtnQuery.Enabled = True

        If (Not Browser Is Nothing And Me.Name = "MainControl") Or (Browser Is Nothing And Not System.Windows.Forms.Application.ProductName = "TransBrowser") Then
            ' These grid combos store the general_name text itself, so the value and display
            ' members are the same column.
            CreateDataGridViewComboBinding(Me.DgvMstEmployeeeducation, "employeeeducation_level", "general_name", "general_name", Me.tbl_MstEmployee_education) 'employeeeducation_level
            CreateDataGridViewComboBinding(Me.DgvMstEmployeefamily, "employeefamily_type", "general_name", "general_name", Me.tbl_MstEmployee_family)
            CreateDataGridViewComboBinding(Me.DgvMstEmployeefamily, "employeefamily_gender", "general_name", "general_name", Me.tbl_MstEmployee_gender)
            CreateDataGridViewComboBinding(Me.DgvMstEmployeerelation, "employeerelation_relation", "general_name", "general_name", Me.tbl_MstEmployee_relation)

            'employeecontract
            CreateDataGridViewComboBinding(Me.DgvMstEmployeecontract, "employeetype_id", "employeetype_id", "employeetype_name", Me.tbl_employeetype)
            CreateDataGridViewComboBinding(Me.DgvMstEmployeecontract, "employeetypedetail_id", "employeetypedetail_id", "employeetypedetail_name", Me.tbl_employeetypedetail)

            'employeemutation

            CreateDataGridViewComboBinding(Me.DgvMstEmployeemutation, "office_id", "office_id", "office_name", Me.tbl_office) 'employeemutation
            ' The mutation combos store ids and show names from the lookup copies Load filled.
            CreateDataGridViewComboBinding(Me.DgvMstEmployeemutation, "group_id", "group_id", "group_name", Me.tbl_group) 'employeemutation
            CreateDataGridViewComboBinding(Me.DgvMstEmployeemutation, "groupcompany_id", "groupcompany_id", "groupcompany_name", Me.tbl_groupcompany) 'employeemutation

            CreateDataGridViewComboBinding(Me.DgvMstEmployeemutation, "division_id", "division_id", "division_name", Me.tbl_division) 'employeemutation
            CreateDataGridViewComboBinding(Me.DgvMstEmployeemutation, "department_id", "department_id", "department_name", Me.tbl_department) 'employeemutation
            CreateDataGridViewComboBinding(Me.DgvMstEmployeemutation, "unit_id", "unit_id", "unit_name", Me.tbl_unit) 'employeemutation
            CreateDataGridViewComboBinding(Me.DgvMstEmployeemutation, "grade_id", "grade_id", "grade_name", Me.tbl_grade) 'employeemutation
            CreateDataGridViewComboBinding(Me.DgvMstEmployeemutation, "position_id", "position_id", "position_name", Me.tbl_position) 'employeemutation
        End If
        FormatToolbarList()

    End Sub

    ''' <summary>
    ''' Sets the toolbar for the tab just entered; entering the Data tab opens the list's current
    ''' row, or a blank record when the list has no current row.
    ''' </summary>
    Private Sub ftabMain_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ftabMain.SelectedIndexChanged
        Select Case Me.ftabMain.SelectedIndex
            Case 0 ' Tab LIST
                Me.tbtnSave.Enabled = False
                Me.tbtnDel.Enabled = False

                Me.tbtnLoad.Enabled = True
                Me.tbtnQuery.Enabled = True

                Me.tbtnRowAdd.Enabled = False
                Me.tbtnRowDel.Enabled = False

                ' The active tab is WhiteSmoke and the other Gainsboro.
                Me.ftabMain.TabPages(0).BackColor = Color.WhiteSmoke
                Me.ftabMain.TabPages(1).BackColor = Color.Gainsboro
            Case 1 ' Tab DETAIL

                Me.tbtnSave.Enabled = True
                Me.tbtnDel.Enabled = True

                Me.tbtnLoad.Enabled = False
                Me.tbtnQuery.Enabled = False

                Me.tbtnRowAdd.Enabled = True
                Me.tbtnRowDel.Enabled = True


                Me.ftabMain.TabPages(0).BackColor = Color.Gainsboro
                Me.ftabMain.TabPages(1).BackColor = Color.WhiteSmoke
                If Not Me.DgvMstEmployee.CurrentRow Is Nothing Then
                    Call uiMstEmployee_OpenRow(Me.DgvMstEmployee.CurrentRow.Index)
                Else : Call uiMstEmployee_NewData()
                End If
        End Select
    End Sub

    Private Sub ftabMain_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles ftabMain.Selecting
        Select Case Me.ftabMain.SelectedIndex
            Case 0 ' Tab LIST

            Case 1 ' Tab DETAIL

        End Select
    End Sub

    Private Sub DgvMstEmployee_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DgvMstEmployee.CellBeginEdit

    End Sub

    ''' <summary>
    ''' A header double-click gives a negative index and is ignored; on a data cell, switching to
    ''' the Data tab lets the tab change handler open the row.
    ''' </summary>
    Private Sub DgvMstEmployee_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgvMstEmployee.CellDoubleClick
        If e.ColumnIndex < 0 Or e.RowIndex < 0 Then Return
        If Not Me.DgvMstEmployee.CurrentRow Is Nothing Then
            Me.ftabMain.SelectedIndex = 1
        End If
    End Sub

    ''' <summary>
    ''' Reloads every company each time the list drops down.
    ''' </summary>
    Private Sub obj_Company_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_Company_id.DropDown
        obj_Company_id.Enabled = True

        DataFillFromCache(Me.tbl_MstEmployee_company, "gc_Mstcompany_SelectComboDefault", "", "")
        ComboLink(Me.obj_Company_id, "company_id", "company_name", Me.tbl_MstEmployee_company, True)
    End Sub

    ''' <summary>
    ''' Lists the offices of the chosen company. Choosing a parent does not clear the child's value;
    ''' a child list is narrowed only when it next drops down.
    ''' </summary>
    Private Sub obj_Office_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_Office_id.DropDown
        obj_Office_id.Enabled = True
        DataFillFromCache(Me.tbl_MstEmployee_office, "gc_MstOffice_SelectComboDefault", String.Format(" company_id='{0}'", Convert.ToString(Me.obj_Company_id.SelectedValue).Replace("'", "''")), "")
        ComboLink(Me.obj_Office_id, "office_id", "office_name", Me.tbl_MstEmployee_office, True)

    End Sub

    ''' <summary>
    ''' Divisions of the chosen office, group and group company, excluding disabled ones. Example:
    ''' O1, G1 and C1 give " office_id='O1' and group_id='G1' and  groupcompany_id='C1' and
    ''' isdisabled='0' ".
    ''' </summary>
    Private Sub obj_Division_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_Division_id.DropDown
        obj_Division_id.Enabled = True
        DataFillFromCache(Me.tbl_MstEmployee_division, "gc_Mstdivision_SelectComboDefault", String.Format(" office_id='{0}' and group_id='{1}' and  groupcompany_id='{2}' and isdisabled='0' ", Convert.ToString(Me.obj_Office_id.SelectedValue).Replace("'", "''"), Convert.ToString(Me.obj_group_id.SelectedValue).Replace("'", "''"), Convert.ToString(Me.obj_companygroup_id.SelectedValue).Replace("'", "''")), "")
        ComboLink(Me.obj_Division_id, "division_id", "division_name", Me.tbl_MstEmployee_division, True)
    End Sub

    ''' <summary>
    ''' Enabled departments of the chosen division.
    ''' </summary>
    Private Sub obj_department_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_Department_id.DropDown
        obj_Department_id.Enabled = True
        DataFillFromCache(Me.tbl_MstEmployee_department, "gc_Mstdepartment_SelectComboDefault", String.Format(" division_id='{0}' and isdisabled='0' ", Convert.ToString(Me.obj_Division_id.SelectedValue).Replace("'", "''")), "")
        ComboLink(Me.obj_Department_id, "department_id", "department_name", Me.tbl_MstEmployee_department, True)
    End Sub

    ''' <summary>
    ''' Enabled units of the chosen department.
    ''' </summary>
    Private Sub obj_unit_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_Unit_id.DropDown
        obj_Unit_id.Enabled = True
        DataFillFromCache(Me.tbl_MstEmployee_unit, "gc_Mstunit_SelectComboDefault", String.Format("department_id='{0}' and isdisabled='0' ", Convert.ToString(Me.obj_Department_id.SelectedValue).Replace("'", "''")), "")
        ComboLink(Me.obj_Unit_id, "unit_id", "unit_name", Me.tbl_MstEmployee_unit, True)
    End Sub

    ''' <summary>
    ''' Reloads every grade, unfiltered.
    ''' </summary>
    Private Sub obj_grade_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_Grade_id.DropDown
        obj_Grade_id.Enabled = True
        DataFillFromCache(Me.tbl_MstEmployee_grade, "gc_Mstgrade_SelectComboDefault", "", "")
        ComboLink(Me.obj_Grade_id, "grade_id", "grade_name", Me.tbl_MstEmployee_grade, True)
    End Sub

    ''' <summary>
    ''' Positions of the chosen grade.
    ''' </summary>
    Private Sub obj_position_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_Position_id.DropDown
        obj_Position_id.Enabled = True
        DataFillFromCache(Me.tbl_MstEmployee_position, "gc_Mstposition_SelectComboDefault", String.Format("grade_id='{0}'", Convert.ToString(Me.obj_Grade_id.SelectedValue).Replace("'", "''")), "")
        ComboLink(Me.obj_Position_id, "position_id", "position_name", Me.tbl_MstEmployee_position, True)
    End Sub

    ''' <summary>
    ''' Reloads every employee type, unfiltered.
    ''' </summary>
    Private Sub obj_employeetype_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_employeetype_id.DropDown
        obj_employeetype_id.Enabled = True
        DataFillFromCache(Me.tbl_MstEmployee_employeetype, "gc_Mstemployeetype_SelectComboDefault", "", "")
        ComboLink(Me.obj_employeetype_id, "employeetype_id", "employeetype_name", Me.tbl_MstEmployee_employeetype, True)
    End Sub

    ''' <summary>
    ''' Type details of the chosen employee type.
    ''' </summary>
    Private Sub obj_employeetypedetail_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_employeetypedetail_id.DropDown
        obj_employeetypedetail_id.Enabled = True
        DataFillFromCache(Me.tbl_MstEmployee_employeetypedetail, "gc_Mstemployeetypedetail_SelectComboDefault", String.Format("employeetype_id='{0}'", Convert.ToString(Me.obj_employeetype_id.SelectedValue).Replace("'", "''")), "")
        ComboLink(Me.obj_employeetypedetail_id, "employeetypedetail_id", "employeetypedetail_name", Me.tbl_MstEmployee_employeetypedetail, True)
    End Sub

    ''' <summary>
    ''' Reloads every tax status, unfiltered.
    ''' </summary>
    Private Sub obj_ptkp_id_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj_Ptkp_id.DropDown
        obj_Ptkp_id.Enabled = True
        DataFillFromCache(Me.tbl_MstEmployee_ptkp, "gc_Mstptkp_SelectComboDefault", "", "")
        ComboLink(Me.obj_Ptkp_id, "ptkp_id", "ptkp_name", Me.tbl_MstEmployee_ptkp, True)
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

    End Sub

    ''' <summary>
    ''' Lets the user pick a bitmap, GIF or JPEG; FilterIndex 3, counted from 1, preselects JPEG.
    ''' The path is kept in nmfl for upload after the next save, and the photo box text becomes the
    ''' id plus the extension, so E001 and .jpg give E001.jpg.
    ''' </summary>
    Private Sub btnPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPhoto.Click
        Cursor = Cursors.WaitCursor
        With OpenFileDialog1
            .FilterIndex = 3
            .InitialDirectory = "C:\"
            .Filter = "24-bit Bitmap(*.bmp)|*.bmp|GIF (*.gif)|*.gif|JPEG (*.jpeg;*.jpg;*.jpe)|*.jpeg;*.jpg;*.jpe"
            .Title = "Browse"
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim ImageExtension As String = System.IO.Path.GetExtension(.FileName)

                Dim filenameUploaded As String = Trim(Me.obj_Employee_id.Text) & ImageExtension

                nmfl = .FileName

                Me.obj_Employee_photo.Text = filenameUploaded

                ImageExtension = System.IO.Path.GetExtension(.FileName)

                ImageForm(Me.PictureBox1, .FileName)
                PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
                PictureBox1.Load(.FileName)
            End If
        End With
        Cursor = Cursors.Default

    End Sub

    Private Sub uiMstEmployee_FormAfterSave(ByRef id As Object, ByVal result As EMP01HR.uiBase.FormSaveResult) Handles Me.FormAfterSave
        Me.Cursor = Cursors.WaitCursor

        Try
            ' Only runs after a successful save, when a photo was chosen since the row was opened:
            ' the chosen file goes to the photo server (SptServer), which stores it under the id.
            ' The id is appended to the query string as is. Once sent, the photo is forgotten, so
            ' a later save sends it no more. Any upload error is swallowed, so the save result
            ' stands either way.
            If result = FormSaveResult.SaveSuccess AndAlso nmfl <> "" Then
                My.Computer.Network.UploadFile(nmfl, SptServer & "/Image/imagesupload.php?id=" & id)
                nmfl = ""
            End If

        Catch ex As Exception
        End Try


        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub uiMstEmployee_FormAfterOpenRow(ByRef id As Object) Handles Me.FormAfterOpenRow
        ' A photo chosen for the record shown before is forgotten on every row open, so saving
        ' this record without choosing a photo for it uploads none.
        nmfl = ""
        Try
            ' Cleared first so a record with no stored photo shows none rather than the previous
            ' record's.
            PictureBox1.Image = Nothing
            ' The image comes from the photo server's TransientStorage folder; any load failure is
            ' swallowed and leaves the box empty.
            If Len(nmfoto) > 1 Then
                PictureBox1.Load(SptServer & "/TransientStorage/" & nmfoto)
                PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
            End If
        Catch ex As Exception
        End Try


    End Sub

#Region "Browse Popup1"
    Private Sub btn_placeofbirth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_placeofbirth.Click
        Me.Load_PlaceofBirth()
    End Sub
    ''' <summary>
    ''' Opens the place-of-birth picker seeded with the current id; a returned Collection sets the
    ''' id and the name, and Nothing leaves both unchanged.
    ''' </summary>
    Public Overridable Function Load_PlaceofBirth() As Boolean
        Dim result As Object
        Dim collbrowse As Collection
        Dim placeofbirth_id As String
        Dim placeofbirth_name As String

        result = Me.Open_PlaceofBirth(obj_Employee_placeofbirthid.Text)
        If (Not result Is Nothing) Then
            collbrowse = CType(result, Collection)
            placeofbirth_id = collbrowse.Item("placeofbirth_id")
            placeofbirth_name = collbrowse.Item("placeofbirth_name")

            Me.obj_Employee_placeofbirthid.Text = placeofbirth_id
            Me.obj_Employee_placeofbirthname.Text = placeofbirth_name
        End If
        Return True

    End Function

    ''' <summary>
    ''' Shows dlgSelect_PlaceofBirth centred on this form, seeded with the current id, and returns
    ''' whatever OpenDialog returns.
    ''' </summary>
    Friend Function Open_PlaceofBirth(ByRef placeofbirth_id As String) As Object
        Dim result As Object
        Dim dlg As New dlgSelect_PlaceofBirth

        dlg.ShowInTaskbar = False
        dlg.StartPosition = FormStartPosition.CenterParent
        dlg.MinimizeBox = False
        dlg.MaximizeBox = False

        dlg.dlgSetDataRequirement(placeofbirth_id)
        result = dlg.OpenDialog(Me, Me, "")
        Return result
    End Function

    ''' <summary>
    ''' Draws the file into a 96 by 100 bitmap with bicubic interpolation, then disposes both
    ''' bitmaps.
    ''' </summary>
    Public Sub ImageForm(ByVal pictureBox As PictureBox, ByVal fileToDisplay As String)
        Dim bm As New Bitmap(fileToDisplay)

        Dim thumb As New Bitmap(96, 100)
        Dim g As Graphics = Graphics.FromImage(thumb)

        g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        g.DrawImage(bm, 0, 0, 96, 100)

        bm.Dispose()
        thumb.Dispose()
    End Sub

    Private Sub btn_race_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_race.Click
        Me.Load_Race()
    End Sub
    ''' <summary>
    ''' Opens the race picker seeded with the current race id; a returned Collection sets the id and
    ''' the name, and Nothing leaves both unchanged.
    ''' </summary>
    Public Overridable Function Load_Race() As Boolean
        Dim result As Object
        Dim collbrowse As Collection
        Dim race_id As String
        Dim race_name As String


        result = Me.Open_Race(obj_Race_id.Text)
        If (Not result Is Nothing) Then
            collbrowse = CType(result, Collection)
            race_id = collbrowse.Item("race_id")
            race_name = collbrowse.Item("race_name")


            Me.obj_Race_id.Text = race_id
            Me.obj_race_name.Text = race_name

        End If
        Return True

    End Function

    ''' <summary>
    ''' Shows dlgSelect_Race centred on this form, seeded with the current race id, and returns
    ''' whatever OpenDialog returns.
    ''' </summary>
    Friend Function Open_Race(ByRef race_id As String) As Object
        Dim result As Object
        Dim dlg As New dlgSelect_Race

        dlg.ShowInTaskbar = False
        dlg.StartPosition = FormStartPosition.CenterParent
        dlg.MinimizeBox = False
        dlg.MaximizeBox = False

        dlg.dlgSetDataRequirementRace(race_id)
        result = dlg.OpenDialog(Me, Me, "")
        Return result
    End Function

    ''' <summary>
    ''' Fills the two name boxes from the ids in the list grid's current row, read from CurrentRow
    ''' rather than from the id passed in, then clears bolCancelNewDialog.
    ''' </summary>
    Private Sub uiMstEmployee_FormBeforeOpenRow(ByRef id As Object) Handles Me.FormBeforeOpenRow
        Dim i As Integer = 0
        Dim placeofbirth_id As String
        Dim race_id As String

        i = Me.DgvMstEmployee.CurrentRow.Index
        placeofbirth_id = CStr(Me.DgvMstEmployee.Rows(i).Cells("employee_placeofbirthid").Value)
        race_id = CStr(Me.DgvMstEmployee.Rows(i).Cells("race_id").Value)

        ForPlaceofbirthName(placeofbirth_id)
        ForRaceName(race_id)

        Me.bolCancelNewDialog = False
    End Sub
    ''' <summary>
    ''' An empty id blanks the name box; otherwise the lookup must return a row, since Rows(0) is
    ''' read directly. Quotes in the id are doubled first.
    ''' </summary>
    Private Function ForPlaceofbirthName(ByVal placeofbirth_id As String) As Boolean
        Dim dt As DataTable = New DataTable
        Dim where As String
        If placeofbirth_id = "" Then
            Me.obj_Employee_placeofbirthname.Text = ""
        Else
            where = "placeofbirth_id = '" & placeofbirth_id.Replace("'", "''") & "'"
            Me.DataFillFromCache(dt, "empMstPlaceofbirth_Name", where, "")
            Me.obj_Employee_placeofbirthname.Text = CStr(dt.Rows(0).Item("placeofbirth_name"))
        End If
        Return True
    End Function
    ''' <summary>
    ''' Same rule as the place-of-birth lookup: an empty id blanks the box, otherwise the first
    ''' row's race_name is shown.
    ''' </summary>
    Private Function ForRaceName(ByVal race_id As String) As Boolean
        Dim dt As DataTable = New DataTable
        Dim where As String
        If race_id = "" Then
            Me.obj_race_name.Text = ""
        Else
            where = "race_id = '" & race_id.Replace("'", "''") & "'"
            Me.DataFillFromCache(dt, "gcMstRace_Select", where, "")
            Me.obj_race_name.Text = CStr(dt.Rows(0).Item("race_name"))
        End If
        Return True
    End Function
    ''' <summary>
    ''' Enables the text box with a white background when value is True; otherwise disables it and
    ''' greys it.
    ''' </summary>
    Private Function chkSearch(ByVal chk As CheckBox, ByVal value As Boolean, ByVal txt As TextBox) As Boolean
        If value Then
            txt.BackColor = Color.White
            txt.Enabled = True
        Else
            txt.BackColor = Color.Gainsboro
            txt.Enabled = False
        End If
    End Function
    ''' <summary>
    ''' Enables the combo with a white background while the box is ticked; otherwise disables it and
    ''' greys it.
    ''' </summary>
    Private Sub chkCheckedCmb(ByVal chk As CheckBox, ByVal cmb As ComboBox)
        If chk.Checked Then
            cmb.Enabled = True
            cmb.BackColor = Color.White
        Else
            cmb.Enabled = False
            cmb.BackColor = Color.Gainsboro
        End If
    End Sub

    ''' <summary>
    ''' Same as chkCheckedCmb, but for a combo and a text box together.
    ''' </summary>
    Private Sub chkCheckedCmbTxt(ByVal chk As CheckBox, ByVal cmb As ComboBox, ByVal txt As TextBox)
        If chk.Checked Then
            txt.Enabled = True
            txt.BackColor = Color.White
            cmb.Enabled = True
            cmb.BackColor = Color.White
        Else
            txt.Enabled = False
            txt.BackColor = Color.Gainsboro
            cmb.Enabled = False
            cmb.BackColor = Color.Gainsboro
        End If
    End Sub

#End Region

    Private Sub chkCategories_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCategories.CheckedChanged
        Me.chkCheckedCmb(Me.chkCategories, Me.cboCategories)
    End Sub

    ''' <summary>
    ''' The combo is enabled first, then chkCheckedCmb leaves it enabled only while the box is
    ''' ticked.
    ''' </summary>
    Private Sub chkOffice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOffice.CheckedChanged
        Me.cboOffice.Enabled = True
        Me.chkCheckedCmb(Me.chkOffice, Me.cboOffice)
    End Sub

    Private Sub chkDivision_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDivision.CheckedChanged
        Me.cboDivision.Enabled = True
        Me.chkCheckedCmb(Me.chkDivision, Me.cboDivision)
    End Sub

    Private Sub chkDepartment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDepartment.CheckedChanged
        Me.cboDepartment.Enabled = True
        Me.chkCheckedCmb(Me.chkDepartment, Me.cboDepartment)
    End Sub

    Private Sub chkUnit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUnit.CheckedChanged
        Me.cboUnit.Enabled = True
        Me.chkCheckedCmb(Me.chkUnit, Me.cboUnit)
    End Sub

    ''' <summary>
    ''' Enables the advanced search box only while this is ticked.
    ''' </summary>
    Private Sub chkAdvSearch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAdvSearch.CheckedChanged
        If Me.chkAdvSearch.Checked Then
            Me.chkSearch(Me.chkAdvSearch, True, Me.txtAdvSearch)
        Else
            Me.chkSearch(Me.chkAdvSearch, False, Me.txtAdvSearch)
        End If
    End Sub

    ''' <summary>
    ''' Search office list, unfiltered, reloaded on each drop-down.
    ''' </summary>
    Private Sub cboOffice_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOffice.DropDown
        cboOffice.Enabled = True
        DataFillFromCache(Me.tbl_MstEmployee_office_search, "gc_MstOffice_SelectComboDefault", "", "")
        ComboLink(Me.cboOffice, "office_id", "office_name", Me.tbl_MstEmployee_office_search, True)
    End Sub



    ''' <summary>
    ''' Handler signatures for the form's events; the id is ByRef, so a handler may replace it.
    ''' </summary>
    Private Delegate Sub FormAfterDeleteEventHandler(ByRef id As Object)
    Private Delegate Sub FormAfterNewEventHandler()
    Private Delegate Sub FormAfterOpenRowEventHandler(ByRef id As Object)
    Private Delegate Sub FormAfterSaveEventHandler(ByRef id As Object, ByVal result As uiBase.FormSaveResult)
    Private Delegate Sub FormBeforeDeleteEventHandler(ByRef id As Object)
    Private Delegate Sub FormBeforeNewEventHandler()
    Private Delegate Sub FormBeforeOpenRowEventHandler(ByRef id As Object)
    Private Delegate Sub FormBeforeSaveEventHandler(ByRef id As Object)

#Region "combo divisi clik"
    ''' <summary>
    ''' With the office filter ticked, lists enabled divisions of the chosen search office, group
    ''' and group company; otherwise all enabled divisions.
    ''' </summary>
    Private Sub cboDivision_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDivision.DropDown
        If chkOffice.Checked = True Then
            DataFillFromCache(tbl_MstEmployee_division_search, "gc_Mstdivision_SelectComboDefault", String.Format("office_id='{0}' and group_id='{1}' and groupcompany_id ='{2}' and isdisabled='0' ", cboOffice.SelectedValue, cbogroup_id.SelectedValue, cbogroupcompany.SelectedValue), "")
            ComboLink(cboDivision, "division_id", "division_name", tbl_MstEmployee_division_search, True)
        Else
            DataFillFromCache(tbl_MstEmployee_division_search, "gc_Mstdivision_SelectComboDefault", "isdisabled='0' ", "")
            ComboLink(cboDivision, "division_id", "division_name", tbl_MstEmployee_division_search, True)
        End If
    End Sub
#End Region

#Region "combo department clik"
    ''' <summary>
    ''' With the division filter ticked, lists enabled departments of the chosen division; otherwise
    ''' all enabled departments.
    ''' </summary>
    Private Sub cboDepartment_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDepartment.DropDown
        If chkDivision.Checked Then
            DataFillFromCache(tbl_MstEmployee_department_search, "gc_Mstdepartment_SelectComboDefault", String.Format("division_id='{0}' and isdisabled='0' ", cboDivision.SelectedValue), "")
            ComboLink(cboDepartment, "department_id", "department_name", tbl_MstEmployee_department_search, True)
        Else
            DataFillFromCache(tbl_MstEmployee_department_search, "gc_Mstdepartment_SelectComboDefault", "isdisabled='0' ", "")
            ComboLink(cboDepartment, "department_id", "department_name", tbl_MstEmployee_department_search, True)
        End If
    End Sub
#End Region

#Region "combo unit clik"
    ''' <summary>
    ''' With the department filter ticked, lists enabled units of the chosen department; otherwise
    ''' all enabled units.
    ''' </summary>
    Private Sub cboUnit_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUnit.DropDown
        If chkDepartment.Checked Then
            cboUnit.Enabled = True
            DataFillFromCache(tbl_MstEmployee_unit_search, "gc_Mstunit_SelectComboDefault", String.Format("department_id='{0}' and isdisabled='0' ", cboDepartment.SelectedValue), "")
            ComboLink(cboUnit, "unit_id", "unit_name", tbl_MstEmployee_unit_search, True)
        Else
            cboUnit.Enabled = True
            DataFillFromCache(tbl_MstEmployee_unit_search, "gc_Mstunit_SelectComboDefault", "isdisabled='0' ", "")
            ComboLink(cboUnit, "unit_id", "unit_name", tbl_MstEmployee_unit_search, True)
        End If
    End Sub
#End Region

#Region "chk office"
    ''' <summary>
    ''' Choosing an office ticks the division filter, a division ticks department, and a department
    ''' ticks unit, so the search narrows down the chain; a ticked child left on its 0 row adds no
    ''' clause in Retrieve.
    ''' </summary>
    Private Sub cboOffice_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOffice.SelectedValueChanged
        chkDivision.Checked = True
    End Sub
#End Region

#Region "chk bagian"
    Private Sub cboDivision_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDivision.SelectedValueChanged
        chkDepartment.Checked = True
    End Sub
#End Region

#Region "chk Departman"
    Private Sub cboDepartment_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDepartment.SelectedValueChanged
        chkUnit.Checked = True
    End Sub
#End Region

#Region "chk kategori"
    ''' <summary>
    ''' Picking a category enables the search box.
    ''' </summary>
    Private Sub cboCategories_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategories.SelectedValueChanged
        txtSearch.Enabled = True
        txtSearch.BackColor = Color.White
    End Sub
#End Region

#Region "Query Builder"
    ''' <summary>
    ''' Gives the builder the current advanced text and an empty copy of the list's columns. With an
    ''' empty list the builder is not opened and the advanced text is cleared.
    ''' </summary>
    Private Sub lnkBuilder_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkBuilder.LinkClicked
        Dim dlg As New dlgQueryBuilder
        Dim adv As String = ""
        If tbl_MstEmployee.Rows.Count <> 0 Then
            dlg.ShowInTaskbar = False
            dlg.StartPosition = FormStartPosition.CenterParent
            dlg.Init(txtAdvSearch.Text, tbl_MstEmployee.Clone())
            adv = dlg.OpenDialog(Me)
        End If

        txtAdvSearch.Text = adv
    End Sub
#End Region

#Region "Receive Thread"
    ''' <summary>
    ''' Called back by the worker thread with the loaded DataSet and the two flags; the wait loop in
    ''' OpenRowMaster polls finish and worker.
    ''' </summary>
    Public Sub receiveThread(ByVal mds As DataSet, ByVal mfinish As Boolean, ByVal mworker As Boolean)
        mdataset = mds
        finish = mfinish
        worker = mworker
    End Sub
#End Region

#Region "END Toolbar"
    ''' <summary>
    ''' Enables the list navigator's buttons for the current page: First and Previous only after
    ''' page 1, Next and Last only before the last page. Example: page 3 of 3 disables Next and Last
    ''' and enables First and Previous.
    ''' </summary>
    Private Function FormatToolbarList() As Boolean
        bnList.Visible = True
        bnpage.Enabled = True
        bntotalPages.Enabled = True
        bnRefresh.Enabled = True
        ' A page of 0 is shown as 1, so the first-page rules below apply to it. The key is spelled
        ' as the item's Name: Mono matches item keys case-sensitively.
        If bnList.Items("bnpage").Text = 0 Then bnList.Items("bnpage").Text = 1
        If CInt(bntotalPages.Text) = CInt(bnpage.Text) Then
            ''if last page
            bnMoveLastItem.Enabled = False
            bnMoveNextItem.Enabled = False
            bnMoveLastItem.Enabled = False
        Else
            bnMoveLastItem.Enabled = True
            bnMoveNextItem.Enabled = True
            bnMoveLastItem.Enabled = True
        End If

        If CInt(bnpage.Text) > 1 Then
            bnMovePreviousItem.Enabled = True
            bnMoveFirstItem.Enabled = True
        Else
            bnMovePreviousItem.Enabled = False
            bnMoveFirstItem.Enabled = False
        End If

    End Function

    ''' <summary>
    ''' Each navigator button is disabled while its reload runs and enabled again in Finally; errors
    ''' such as non-numeric page text are ignored. Next moves only while the page is below the page
    ''' count.
    ''' </summary>
    Private Sub bnMoveNextItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnMoveNextItem.Click
        bnMoveNextItem.Enabled = False
        Try
            If CInt(bnpage.Text) < CInt(bntotalPages.Text) Then
                bnpage.Text = CStr(CInt(bnpage.Text) + 1)
                uiMstEmployee_Retrieve()
            End If
        Catch ex As Exception
        Finally
            bnMoveNextItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Previous moves only while the page is above 1.
    ''' </summary>
    Private Sub bnMovePreviousItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnMovePreviousItem.Click
        bnMovePreviousItem.Enabled = False
        Try
            If CInt(bnpage.Text) > 1 Then
                bnpage.Text = CStr(CInt(bnpage.Text) - 1)
                uiMstEmployee_Retrieve()
            End If
        Catch ex As Exception
        Finally
            bnMovePreviousItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Jumps straight to the page count and reloads.
    ''' </summary>
    Private Sub bnMoveLastItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnMoveLastItem.Click
        bnMoveLastItem.Enabled = False
        Try
            bnpage.Text = CStr(CInt(bntotalPages.Text))
            uiMstEmployee_Retrieve()
        Catch ex As Exception
        Finally
            bnMoveLastItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Jumps to page 1 and reloads.
    ''' </summary>
    Private Sub bnMoveFirstItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnMoveFirstItem.Click
        bnMoveFirstItem.Enabled = False
        Try
            bnpage.Text = 1
            uiMstEmployee_Retrieve()
        Catch ex As Exception
        Finally
            bnMoveFirstItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the current page with the current filters.
    ''' </summary>
    Private Sub bnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnRefresh.Click
        uiMstEmployee_Retrieve()
    End Sub
#End Region

    ''' <summary>
    ''' Sends a file smaller than 1,000,000 bytes through the web service as a byte array with its
    ''' file name and the record id, then shows the status returned. Example: 850,000 bytes gives
    ''' FileSize 0.85 and is sent; 1,200,000 gives 1.2 and is skipped without a message.
    ''' </summary>
    Sub UploadFile(ByVal filename As String)
        Try
            Dim strFileName As String = Path.GetFileName(filename)
            Dim objfile As FileInfo = New FileInfo(filename)
            Dim lngFileLength As Long = objfile.Length
            Dim FileSize As Double = objfile.Length / 1000000

            If FileSize < 1 Then
                Dim iFileStream As FileStream
                Dim iBinReader As BinaryReader
                Dim bytBLOBData() As Byte
                iFileStream = New FileStream(filename, FileMode.Open, FileAccess.Read)
                iBinReader = New BinaryReader(iFileStream)
                ' The whole file is read into memory in one call.
                bytBLOBData = iBinReader.ReadBytes(Convert.ToInt32(lngFileLength))
                iBinReader.Close()
                Dim objResult As String = wsDataset.UploadFile(bytBLOBData, strFileName, obj_Employee_id.Text)
                iFileStream.Close()
                iFileStream.Dispose()
                MessageBox.Show("File upload status: " & objResult, "File Upload")
            End If
        Catch exp As Exception
            MessageBox.Show(exp.Message, "Upload Error")
        End Try
    End Sub

    ''' <summary>
    ''' Adds one account row per bank chosen in the bank picker, with bank id and name filled and
    ''' account number and branch empty. The rows are Added, so the next save sends them.
    ''' </summary>
    Overridable Function Load_Bank() As Boolean

        Dim intLoop As Integer
        Dim drx As DataRow
        Dim dt As New DataTable

        intLoop = 1

        Dim Obj As Object

        Obj = Open_Bank()

        If Not Obj Is Nothing Then
            Dim col As Collection = Obj
            ' The picker returns a Collection whose "tblbank" item is a DataTable of the chosen
            ' banks.
            dt = col("tblbank")

            If tbl_MstEmployeerekening.Rows.Count = 0 Then
            End If

            For intLoop = 0 To dt.Rows.Count - 1
                drx = tbl_MstEmployeerekening.NewRow
                drx("bank_id") = clsUtil.IsDbNull(dt.Rows(intLoop)("bank_id"), "")
                drx("bank_name") = clsUtil.IsDbNull(dt.Rows(intLoop)("bank_name"), "")
                drx("employeerekening_no") = ""
                drx("employeerekening_cabangbank") = ""
                tbl_MstEmployeerekening.Rows.Add(drx)
            Next
            tbtnSave.Enabled = True
            tbtnDel.Enabled = False

        Else
            ' A cancelled picker sets bolCancelNewDialog; the toolbar buttons below are set the
            ' same way either way.
            bolCancelNewDialog = True
        End If


        tbtnRowAdd.Enabled = True
        tbtnSave.Enabled = True
        tbtnDel.Enabled = False
    End Function

    ''' <summary>
    ''' Shows dlgSelect_Bank centred on the screen and returns whatever OpenDialog returns, Nothing
    ''' when nothing is chosen.
    ''' </summary>
    Friend Function Open_Bank() As Object

        Dim dlg As New dlgSelect_Bank
        Dim obj As Object
        With dlg
            .StartPosition = FormStartPosition.CenterScreen
            .ShowInTaskbar = False
            obj = dlg.OpenDialog(Me, Me, "")
        End With
        Return obj

    End Function

    Private Sub DgvMstEmployeemutation_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgvMstEmployeemutation.CellClick

    End Sub
#Region "Check Checbox"
    ''' <summary>
    ''' Also runs when a record loads and the binding sets the box, so the number box follows the
    ''' stored flag.
    ''' </summary>
    Private Sub obj_Employee_jamsostekflag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles obj_Employee_jamsostekflag.CheckedChanged
        If obj_Employee_jamsostekflag.Checked = True Then
            obj_Employee_jamsostek.Enabled = True
        ElseIf obj_Employee_jamsostekflag.Checked = False Then
            obj_Employee_jamsostek.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps the health insurance number box enabled only while this is ticked, including when a
    ''' record loads.
    ''' </summary>
    Private Sub obj_bpjs_kesehatan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles obj_bpjs_kesehatan.CheckedChanged
        If obj_bpjs_kesehatan.Checked = True Then
            bpjs_kesehatan_no.Enabled = True
        ElseIf obj_bpjs_kesehatan.Checked = False Then
            bpjs_kesehatan_no.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Lists the groups of the office chosen in the edit form.
    ''' </summary>
    Private Sub obj_group_id_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles obj_group_id.DropDown
        obj_group_id.Enabled = True
        DataFillFromCache(tbl_MstEmployee_group, "gc_MstGroupcompany_SelectComboDefault", String.Format(" office_id='{0}'  ", obj_Office_id.SelectedValue), "")
        ComboLink(obj_group_id, "group_id", "group_name", tbl_MstEmployee_group, True)

    End Sub
    ''' <summary>
    ''' Lists the group companies of the group chosen in the edit form.
    ''' </summary>
    Private Sub obj_companygroup_id_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles obj_companygroup_id.DropDown
        obj_companygroup_id.Enabled = True
        DataFillFromCache(tbl_MstEmployee_groupcompany, "gc_Mstgroupcompanydetil_SelectComboDefault", String.Format(" group_id='{0}' ", obj_group_id.SelectedValue), "")
        ComboLink(obj_companygroup_id, "groupcompany_id", "groupcompany_name", tbl_MstEmployee_groupcompany, True)
    End Sub
    ''' <summary>
    ''' The combo is enabled first, then chkCheckedCmb leaves it enabled only while the box is
    ''' ticked.
    ''' </summary>
    Private Sub chkgroup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkgroup.CheckedChanged
        cbogroup_id.Enabled = True
        chkCheckedCmb(chkgroup, cbogroup_id)
    End Sub
    ''' <summary>
    ''' Ticked or not, lists the groups of the search office.
    ''' </summary>
    Private Sub cbogroup_id_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbogroup_id.DropDown
        If chkgroup.Checked Then
            DataFillFromCache(tbl_MstEmployee_group_search, "gc_MstGroupcompany_SelectComboDefault", String.Format(" office_id='{0}' ", cboOffice.SelectedValue), "")
            ComboLink(cbogroup_id, "group_id", "group_name", tbl_MstEmployee_group_search, True)
        Else
            DataFillFromCache(tbl_MstEmployee_group_search, "gc_MstGroupcompany_SelectComboDefault", String.Format(" office_id='{0}' ", cboOffice.SelectedValue), "")
            ComboLink(cbogroup_id, "group_id", "group_name", tbl_MstEmployee_group_search, True)
        End If
    End Sub
    ''' <summary>
    ''' Enables the group company search combo only while this is ticked.
    ''' </summary>
    Private Sub chkgroupcompany_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkgroupcompany.CheckedChanged
        cbogroupcompany.Enabled = True
        chkCheckedCmb(chkgroupcompany, cbogroupcompany)
    End Sub
    ''' <summary>
    ''' Ticked or not, lists the group companies of the chosen search group.
    ''' </summary>
    Private Sub cbogroupcompany_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbogroupcompany.DropDown
        If chkgroupcompany.Checked Then
            DataFillFromCache(tbl_MstEmployee_groupcompany_search, "gc_Mstgroupcompanydetil_SelectComboDefault", String.Format(" group_id='{0}' ", cbogroup_id.SelectedValue), "")
            ComboLink(cbogroupcompany, "groupcompany_id", "groupcompany_name", tbl_MstEmployee_groupcompany_search, True)
        Else
            DataFillFromCache(tbl_MstEmployee_groupcompany_search, "gc_Mstgroupcompanydetil_SelectComboDefault", String.Format(" group_id='{0}' ", cbogroup_id.SelectedValue), "")
            ComboLink(cbogroupcompany, "groupcompany_id", "groupcompany_name", tbl_MstEmployee_groupcompany_search, True)
        End If
    End Sub

#End Region


End Class
