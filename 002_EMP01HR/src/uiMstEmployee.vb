Imports EMP01HR.wsHRMS
Imports System.Threading
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uiMstEmployee
    Inherits uiBase

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control is declared WithEvents so that Handles clauses can attach to it. Renaming a
    ''' field or dropping WithEvents breaks every Handles clause that names it. Assigning a new
    ''' instance detaches the handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents ftabMain As FlatTabControl.FlatTabControl
    Friend WithEvents ftabMain_List As System.Windows.Forms.TabPage
    Friend WithEvents ftabMain_Data As System.Windows.Forms.TabPage
    Friend WithEvents PnlDfSearch As System.Windows.Forms.Panel
    Friend WithEvents PnlDfMain As System.Windows.Forms.Panel
    Friend WithEvents PnlDfFooter As System.Windows.Forms.Panel
    Friend WithEvents PnlDataMaster As System.Windows.Forms.Panel
    Friend WithEvents PnlDataFooter As System.Windows.Forms.Panel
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
    Friend WithEvents DgvMstEmployee As System.Windows.Forms.DataGridView
    Friend WithEvents DgvMstEmployeetrainingexp As System.Windows.Forms.DataGridView
    Friend WithEvents DgvMstEmployeefamily As System.Windows.Forms.DataGridView
    Friend WithEvents DgvMstEmployeeworkexp As System.Windows.Forms.DataGridView
    Friend WithEvents DgvMstEmployeerelation As System.Windows.Forms.DataGridView
    Friend WithEvents DgvMstEmployeecontract As System.Windows.Forms.DataGridView
    Friend WithEvents DgvMstEmployeemutation As System.Windows.Forms.DataGridView
    Friend WithEvents chkCategories As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_Employee_id As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_id As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Employee_personalid As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_personalid As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Employee_name As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_name As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Employee_entrydate As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_entrydate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Employee_outdate As System.Windows.Forms.Label
    ''' <summary>
    ''' This is a TextBox while the entry date is a DateTimePicker. A picker always holds some date,
    ''' but a TextBox can be left blank, so code reading it must handle an empty or unparsable
    ''' value.
    ''' </summary>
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
    ''' <summary>
    ''' This is a Label, so the user cannot type into it. Its text is set only from code; btn_race
    ''' and obj_race_name sit beside it on the form.
    ''' </summary>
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
    ''' <summary>
    ''' This is a Label, not an input, so the value changes only from code. btn_placeofbirth and
    ''' obj_Employee_placeofbirthname sit beside it.
    ''' </summary>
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
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnPhoto As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_placeofbirth As System.Windows.Forms.Button
    Friend WithEvents btn_race As System.Windows.Forms.Button
    Friend WithEvents lbl_jamsostekflag As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_placeofbirthname As System.Windows.Forms.TextBox
    Friend WithEvents obj_race_name As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents chkUnit As System.Windows.Forms.CheckBox
    Friend WithEvents chkDepartment As System.Windows.Forms.CheckBox
    Friend WithEvents chkDivision As System.Windows.Forms.CheckBox
    Friend WithEvents chkOffice As System.Windows.Forms.CheckBox
    Friend WithEvents cboUnit As System.Windows.Forms.ComboBox
    Friend WithEvents cboDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents cboDivision As System.Windows.Forms.ComboBox
    Friend WithEvents cboOffice As System.Windows.Forms.ComboBox
    Friend WithEvents cboCategories As System.Windows.Forms.ComboBox
    Friend WithEvents obj_employee_fingerid As System.Windows.Forms.TextBox
    Friend WithEvents lbl_employee_fingerid As System.Windows.Forms.Label
    Friend WithEvents lbl_Employee_Idno As System.Windows.Forms.Label
    Friend WithEvents obj_Employee_Idno As System.Windows.Forms.TextBox
    Friend WithEvents txtAdvSearch As System.Windows.Forms.TextBox
    Friend WithEvents chkAdvSearch As System.Windows.Forms.CheckBox
    Friend WithEvents lnkBuilder As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkClear As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents bnList As System.Windows.Forms.BindingNavigator
    Friend WithEvents bntotalPages As System.Windows.Forms.ToolStripLabel
    Friend WithEvents bnMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents bnMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents bnSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bnpage As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents lbof As System.Windows.Forms.ToolStripLabel
    Friend WithEvents bnSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bnMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents bnMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents bnSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents lbrow As System.Windows.Forms.ToolStripLabel
    Friend WithEvents bnSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bnrow As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ftabMain_Disabled As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_costcenter As System.Windows.Forms.Label
    Friend WithEvents obj_employee_CostCenter As System.Windows.Forms.TextBox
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
    Friend WithEvents obj_email As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Obj_KK As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents obj_bpjs_kesehatan As System.Windows.Forms.CheckBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Obj_cug As System.Windows.Forms.TextBox
    Friend WithEvents bpjs_kesehatan_no As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents obj_group_id As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents obj_companygroup_id As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents chkgroupcompany As System.Windows.Forms.CheckBox
    Friend WithEvents cbogroupcompany As System.Windows.Forms.ComboBox
    Friend WithEvents chkgroup As System.Windows.Forms.CheckBox
    Friend WithEvents cbogroup_id As System.Windows.Forms.ComboBox


#Region " Constant Declaration "

    Private Const mUiName As String = "Master Employee"
    ''' <summary>
    ''' As a Const, this value is fixed at compile time, and any If on it always takes the same
    ''' branch. Turning the confirmation off needs a rebuild.
    ''' </summary>
    Private Const SHOW_SAVE_CONFIRMATION As Boolean = True
#End Region

#Region " Events Declaration "
    'User Interface Behaviour Events
    Private Event FormBeforeOpenRow As FormBeforeOpenRowEventHandler
    ''' <summary>
    ''' These events are Private, so they can be raised and handled only inside this class.
    ''' RaiseEvent with no handler attached does nothing, so no null check is needed before raising.
    ''' </summary>
    Private Event FormAfterOpenRow As FormAfterOpenRowEventHandler
    Private Event FormBeforeNew As FormBeforeNewEventHandler
    Private Event FormAfterNew As FormAfterNewEventHandler
#End Region

#Region " Instance Declaration "

    'User Interface Instances
    Friend bolConfirmSaveBeforeMove As Boolean
    ''' <summary>
    ''' Starts False until code in this class or the assembly sets it; being Friend, other code in
    ''' the assembly can change it too.
    ''' </summary>
    Friend bolCancelNewDialog As Boolean


    'Private Instances
    Private FILTER_QUERY_MODE As Boolean
    ''' <summary>
    ''' Starts False, so a newly opened form treats the data as not locked until this is set.
    ''' </summary>
    Private DATA_ISLOCKED As Boolean

    'Private Generic Instances
    Private objFormError As ErrorProvider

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
    ''' One As clause types every name in the list, so all ten are DataTable and start as Nothing
    ''' until created. In the list above, likewise, every size counter is Long and starts at 0.
    ''' Visual Basic ignores case, so TBL_MstEmployeemutation_Size is the same identifier however it
    ''' is spelled.
    ''' </summary>
    Private tbl_MstEmployee, _
            tbl_MstEmployee_Temp, _
            tbl_MstEmployeeeducation, _
            tbl_MstEmployeetrainingexp, _
            tbl_MstEmployeefamily, _
            tbl_MstEmployeeworkexp, _
            tbl_MstEmployeerelation, _
            tbl_MstEmployeecontract, _
            tbl_MstEmployeemutation, _
            tbl_MstEmployeerekening As DataTable


    ''' <summary>
    ''' Every lookup table below starts as Nothing. Binding or reading one before it is filled
    ''' throws NullReferenceException, or leaves its ComboBox empty.
    ''' </summary>
    Private tbl_MstEmployee_race As DataTable

    Private tbl_MstEmployee_company As DataTable
    Private tbl_MstEmployee_office As DataTable
    Private tbl_MstEmployee_group As DataTable
    Private tbl_MstEmployee_groupcompany As DataTable
    ''' <summary>
    ''' The search filters keep their own tables apart from the edit lists (tbl_MstEmployee_office
    ''' and the rest). If a search ComboBox and an edit ComboBox on one form were bound to the same
    ''' DataTable, they would share a current row, so choosing a filter would move the employee's
    ''' field too.
    ''' </summary>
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


    Private tbl_MstEmployee_education As DataTable
    Private tbl_MstEmployee_family As DataTable
    Private tbl_MstEmployee_gender As DataTable


    Private tbl_MstEmployee_relation As DataTable
    Private tbl_MstEmployee_contract As DataTable
    Private tbl_MstEmployee_mutation As DataTable
    ''' <summary>
    ''' These tables are separate fields from the tbl_MstEmployee_* tables of similar name above.
    ''' Filling one leaves the other Nothing, so check which name a method reads before reusing it.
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

    ''' <summary>
    ''' This starts as Nothing, not "". In Visual Basic, comparing it with "" using = is True, and
    ''' joining it with &amp; gives "". String methods called on it before it is assigned throw
    ''' NullReferenceException.
    ''' </summary>
    Friend List_Criteria As String
    ''' <summary>
    ''' Nothing until assigned; any member access before then throws NullReferenceException.
    ''' </summary>
    Friend wsDataset As wsHRMS02
    ''' <summary>
    ''' Because this is WithEvents, any Handles clause on fLoadingIndicator follows whatever
    ''' instance is assigned here. While it is Nothing, no handler runs.
    ''' </summary>
    Friend WithEvents fLoadingIndicator As frmLoading
    ''' <summary>
    ''' Starts at 0 until code sets it.
    ''' </summary>
    Friend Page As Integer

#End Region

#Region " Thread Declaration "

    Private objThreadClass As clsThread_OpenRowEmployee
    ''' <summary>
    ''' Controls on this form belong to the UI thread. Code running on objNewThread must reach them
    ''' through Invoke or BeginInvoke; touching them directly from this thread throws or misbehaves
    ''' in Windows Forms.
    ''' </summary>
    Private objNewThread As Threading.Thread
    Private mdataset As System.Data.DataSet
    ''' <summary>
    ''' Both flags start False.
    ''' </summary>
    Private worker As Boolean
    Private finish As Boolean
    ''' <summary>
    ''' These strings start as Nothing, not "".
    ''' </summary>
    Private ext As String
    Private nmfl As String
    Private nmfoto As String
#End Region

#Region " Property Session "

    Private _PROGID As String
    Private _SESSIONID As String
    Private _company As String
    Private _CHANNEL As String

    ''' <summary>
    ''' Both flags start False, so until they are set, the company cannot be changed or browsed.
    ''' </summary>
    Private _company_CANBE_CHANGED As Boolean
    Private _company_CANBE_BROWSED As Boolean
#End Region

End Class
