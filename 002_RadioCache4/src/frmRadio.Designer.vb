<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRadio
  Inherits System.Windows.Forms.Form

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    Try
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRadio))
    Me.btnExit = New System.Windows.Forms.Button()
    Me.cmbRadio = New System.Windows.Forms.ComboBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.txtRadioCache = New System.Windows.Forms.TextBox()
    Me.txtRadioNumber = New System.Windows.Forms.TextBox()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.txtRadioType = New System.Windows.Forms.TextBox()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.txtCellSate = New System.Windows.Forms.TextBox()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
    Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuFile_SelectIncident = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuFile_RefreshData = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuFile_BackupDB = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuFile_DatabaseName = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuFile_Exit = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuRadio = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuRadio_AddCache = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuRadio_RadioTypes = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuRadio_Count = New System.Windows.Forms.ToolStripMenuItem()
    Me.menuRadio_Defective = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuRadio_History = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuRadio_DeleteCache = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuTransfer = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuTransfer_Copy = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuTransfer_Paste = New System.Windows.Forms.ToolStripMenuItem()
    Me.CellSatellitePhonesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuCellUpdate = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuPersonnel = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuPersonnel_Add = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuEquipment = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuEquipment_Equip = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuEquipment_Types = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuEquipment_Waybills = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuEquipment_Waybills_Directory = New System.Windows.Forms.ToolStripMenuItem()
    Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.mnuHelp_About = New System.Windows.Forms.ToolStripMenuItem()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.btnSetDate = New System.Windows.Forms.Button()
    Me.txtDate = New System.Windows.Forms.TextBox()
    Me.txtFirstName = New System.Windows.Forms.TextBox()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.Label11 = New System.Windows.Forms.Label()
    Me.Label12 = New System.Windows.Forms.Label()
    Me.Label13 = New System.Windows.Forms.Label()
    Me.Label14 = New System.Windows.Forms.Label()
    Me.txtLastName = New System.Windows.Forms.TextBox()
    Me.txtPhone = New System.Windows.Forms.TextBox()
    Me.txtResNbr1 = New System.Windows.Forms.TextBox()
    Me.txtResNbr2 = New System.Windows.Forms.TextBox()
    Me.rbCaseYes = New System.Windows.Forms.RadioButton()
    Me.rbCaseNo = New System.Windows.Forms.RadioButton()
    Me.txtUnit = New System.Windows.Forms.TextBox()
    Me.txtAssignment = New System.Windows.Forms.TextBox()
    Me.txtComments = New System.Windows.Forms.TextBox()
    Me.Label16 = New System.Windows.Forms.Label()
    Me.Label17 = New System.Windows.Forms.Label()
    Me.btnSave = New System.Windows.Forms.Button()
    Me.btnCheckIn = New System.Windows.Forms.Button()
    Me.Label18 = New System.Windows.Forms.Label()
    Me.Label19 = New System.Windows.Forms.Label()
    Me.Label20 = New System.Windows.Forms.Label()
    Me.rbMicNo = New System.Windows.Forms.RadioButton()
    Me.rbMicYes = New System.Windows.Forms.RadioButton()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.GroupBox2 = New System.Windows.Forms.GroupBox()
    Me.txtID = New System.Windows.Forms.TextBox()
    Me.txtRadioTypeId = New System.Windows.Forms.TextBox()
    Me.txtIncidentId = New System.Windows.Forms.TextBox()
    Me.Label15 = New System.Windows.Forms.Label()
    Me.Label21 = New System.Windows.Forms.Label()
    Me.cmbName = New System.Windows.Forms.ComboBox()
    Me.Label22 = New System.Windows.Forms.Label()
    Me.cmbResource = New System.Windows.Forms.ComboBox()
    Me.Label23 = New System.Windows.Forms.Label()
    Me.cmbCellSate = New System.Windows.Forms.ComboBox()
    Me.Label24 = New System.Windows.Forms.Label()
    Me.GroupBox3 = New System.Windows.Forms.GroupBox()
    Me.rbMagYes = New System.Windows.Forms.RadioButton()
    Me.rbMagNo = New System.Windows.Forms.RadioButton()
    Me.Label25 = New System.Windows.Forms.Label()
    Me.mnuPersonnel_Chart = New System.Windows.Forms.ToolStripMenuItem()
    Me.MenuStrip1.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    Me.GroupBox3.SuspendLayout()
    Me.SuspendLayout()
    '
    'btnExit
    '
    Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnExit.Location = New System.Drawing.Point(1003, 634)
    Me.btnExit.Name = "btnExit"
    Me.btnExit.Size = New System.Drawing.Size(75, 32)
    Me.btnExit.TabIndex = 14
    Me.btnExit.Text = "Exit"
    Me.btnExit.UseVisualStyleBackColor = True
    '
    'cmbRadio
    '
    Me.cmbRadio.FormattingEnabled = True
    Me.cmbRadio.Location = New System.Drawing.Point(814, 57)
    Me.cmbRadio.Name = "cmbRadio"
    Me.cmbRadio.Size = New System.Drawing.Size(235, 21)
    Me.cmbRadio.TabIndex = 15
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.Location = New System.Drawing.Point(18, 45)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(105, 17)
    Me.Label1.TabIndex = 20
    Me.Label1.Text = "Radio Cache:"
    '
    'txtRadioCache
    '
    Me.txtRadioCache.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.txtRadioCache.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtRadioCache.Location = New System.Drawing.Point(143, 42)
    Me.txtRadioCache.Name = "txtRadioCache"
    Me.txtRadioCache.ReadOnly = True
    Me.txtRadioCache.Size = New System.Drawing.Size(60, 23)
    Me.txtRadioCache.TabIndex = 18
    '
    'txtRadioNumber
    '
    Me.txtRadioNumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.txtRadioNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtRadioNumber.Location = New System.Drawing.Point(143, 77)
    Me.txtRadioNumber.Name = "txtRadioNumber"
    Me.txtRadioNumber.ReadOnly = True
    Me.txtRadioNumber.Size = New System.Drawing.Size(60, 23)
    Me.txtRadioNumber.TabIndex = 22
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.Location = New System.Drawing.Point(18, 80)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(116, 17)
    Me.Label2.TabIndex = 21
    Me.Label2.Text = "Radio Number:"
    '
    'txtRadioType
    '
    Me.txtRadioType.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.txtRadioType.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtRadioType.Location = New System.Drawing.Point(143, 115)
    Me.txtRadioType.Name = "txtRadioType"
    Me.txtRadioType.ReadOnly = True
    Me.txtRadioType.Size = New System.Drawing.Size(158, 23)
    Me.txtRadioType.TabIndex = 24
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.Location = New System.Drawing.Point(18, 118)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(96, 17)
    Me.Label3.TabIndex = 23
    Me.Label3.Text = "Radio Type:"
    '
    'txtCellSate
    '
    Me.txtCellSate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.txtCellSate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtCellSate.Location = New System.Drawing.Point(143, 160)
    Me.txtCellSate.Name = "txtCellSate"
    Me.txtCellSate.ReadOnly = True
    Me.txtCellSate.Size = New System.Drawing.Size(100, 23)
    Me.txtCellSate.TabIndex = 26
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label4.Location = New System.Drawing.Point(18, 149)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(120, 34)
    Me.Label4.TabIndex = 25
    Me.Label4.Text = "Cell/Satellite" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Phone Number:"
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label5.Location = New System.Drawing.Point(658, 58)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(128, 17)
    Me.Label5.TabIndex = 11
    Me.Label5.Text = "Select By Radio:"
    '
    'MenuStrip1
    '
    Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuRadio, Me.mnuTransfer, Me.CellSatellitePhonesToolStripMenuItem, Me.mnuPersonnel, Me.mnuEquipment, Me.HelpToolStripMenuItem})
    Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
    Me.MenuStrip1.Name = "MenuStrip1"
    Me.MenuStrip1.Size = New System.Drawing.Size(1104, 24)
    Me.MenuStrip1.TabIndex = 19
    Me.MenuStrip1.Text = "MenuStrip1"
    '
    'mnuFile
    '
    Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile_SelectIncident, Me.mnuFile_RefreshData, Me.mnuFile_BackupDB, Me.mnuFile_DatabaseName, Me.mnuFile_Exit})
    Me.mnuFile.Name = "mnuFile"
    Me.mnuFile.Size = New System.Drawing.Size(37, 20)
    Me.mnuFile.Text = "File"
    '
    'mnuFile_SelectIncident
    '
    Me.mnuFile_SelectIncident.Name = "mnuFile_SelectIncident"
    Me.mnuFile_SelectIncident.Size = New System.Drawing.Size(171, 22)
    Me.mnuFile_SelectIncident.Text = "Select Incident"
    '
    'mnuFile_RefreshData
    '
    Me.mnuFile_RefreshData.Name = "mnuFile_RefreshData"
    Me.mnuFile_RefreshData.Size = New System.Drawing.Size(171, 22)
    Me.mnuFile_RefreshData.Text = "Refresh Data"
    '
    'mnuFile_BackupDB
    '
    Me.mnuFile_BackupDB.Name = "mnuFile_BackupDB"
    Me.mnuFile_BackupDB.Size = New System.Drawing.Size(171, 22)
    Me.mnuFile_BackupDB.Text = "Backup Database"
    '
    'mnuFile_DatabaseName
    '
    Me.mnuFile_DatabaseName.Name = "mnuFile_DatabaseName"
    Me.mnuFile_DatabaseName.Size = New System.Drawing.Size(171, 22)
    Me.mnuFile_DatabaseName.Text = "Program Directory"
    '
    'mnuFile_Exit
    '
    Me.mnuFile_Exit.Name = "mnuFile_Exit"
    Me.mnuFile_Exit.Size = New System.Drawing.Size(171, 22)
    Me.mnuFile_Exit.Text = "Exit"
    '
    'mnuRadio
    '
    Me.mnuRadio.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRadio_AddCache, Me.mnuRadio_RadioTypes, Me.mnuRadio_Count, Me.menuRadio_Defective, Me.mnuRadio_History, Me.mnuRadio_DeleteCache})
    Me.mnuRadio.Name = "mnuRadio"
    Me.mnuRadio.Size = New System.Drawing.Size(49, 20)
    Me.mnuRadio.Text = "Radio"
    '
    'mnuRadio_AddCache
    '
    Me.mnuRadio_AddCache.Name = "mnuRadio_AddCache"
    Me.mnuRadio_AddCache.Size = New System.Drawing.Size(186, 22)
    Me.mnuRadio_AddCache.Text = "Add Radio Cache"
    '
    'mnuRadio_RadioTypes
    '
    Me.mnuRadio_RadioTypes.Name = "mnuRadio_RadioTypes"
    Me.mnuRadio_RadioTypes.Size = New System.Drawing.Size(186, 22)
    Me.mnuRadio_RadioTypes.Text = "Edit Radio Types"
    '
    'mnuRadio_Count
    '
    Me.mnuRadio_Count.Name = "mnuRadio_Count"
    Me.mnuRadio_Count.Size = New System.Drawing.Size(186, 22)
    Me.mnuRadio_Count.Text = "Radio Count"
    '
    'menuRadio_Defective
    '
    Me.menuRadio_Defective.Name = "menuRadio_Defective"
    Me.menuRadio_Defective.Size = New System.Drawing.Size(186, 22)
    Me.menuRadio_Defective.Text = "Mark Radio Defective"
    '
    'mnuRadio_History
    '
    Me.mnuRadio_History.Name = "mnuRadio_History"
    Me.mnuRadio_History.Size = New System.Drawing.Size(186, 22)
    Me.mnuRadio_History.Text = "History"
    '
    'mnuRadio_DeleteCache
    '
    Me.mnuRadio_DeleteCache.Name = "mnuRadio_DeleteCache"
    Me.mnuRadio_DeleteCache.Size = New System.Drawing.Size(186, 22)
    Me.mnuRadio_DeleteCache.Text = "Delete Radio Cache"
    '
    'mnuTransfer
    '
    Me.mnuTransfer.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTransfer_Copy, Me.mnuTransfer_Paste})
    Me.mnuTransfer.Name = "mnuTransfer"
    Me.mnuTransfer.Size = New System.Drawing.Size(60, 20)
    Me.mnuTransfer.Text = "Transfer"
    '
    'mnuTransfer_Copy
    '
    Me.mnuTransfer_Copy.Name = "mnuTransfer_Copy"
    Me.mnuTransfer_Copy.Size = New System.Drawing.Size(165, 22)
    Me.mnuTransfer_Copy.Text = "Copy Person Info"
    '
    'mnuTransfer_Paste
    '
    Me.mnuTransfer_Paste.Name = "mnuTransfer_Paste"
    Me.mnuTransfer_Paste.Size = New System.Drawing.Size(165, 22)
    Me.mnuTransfer_Paste.Text = "Paste Person Info"
    '
    'CellSatellitePhonesToolStripMenuItem
    '
    Me.CellSatellitePhonesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCellUpdate})
    Me.CellSatellitePhonesToolStripMenuItem.Name = "CellSatellitePhonesToolStripMenuItem"
    Me.CellSatellitePhonesToolStripMenuItem.Size = New System.Drawing.Size(127, 20)
    Me.CellSatellitePhonesToolStripMenuItem.Text = "Cell/Satellite Phones"
    '
    'mnuCellUpdate
    '
    Me.mnuCellUpdate.Name = "mnuCellUpdate"
    Me.mnuCellUpdate.Size = New System.Drawing.Size(112, 22)
    Me.mnuCellUpdate.Text = "Update"
    '
    'mnuPersonnel
    '
    Me.mnuPersonnel.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPersonnel_Add, Me.mnuPersonnel_Chart})
    Me.mnuPersonnel.Name = "mnuPersonnel"
    Me.mnuPersonnel.Size = New System.Drawing.Size(71, 20)
    Me.mnuPersonnel.Text = "Personnel"
    '
    'mnuPersonnel_Add
    '
    Me.mnuPersonnel_Add.Name = "mnuPersonnel_Add"
    Me.mnuPersonnel_Add.Size = New System.Drawing.Size(180, 22)
    Me.mnuPersonnel_Add.Text = "Add/Edit Personnel"
    '
    'mnuEquipment
    '
    Me.mnuEquipment.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEquipment_Equip, Me.mnuEquipment_Types, Me.mnuEquipment_Waybills, Me.mnuEquipment_Waybills_Directory})
    Me.mnuEquipment.Name = "mnuEquipment"
    Me.mnuEquipment.Size = New System.Drawing.Size(77, 20)
    Me.mnuEquipment.Text = "Equipment"
    '
    'mnuEquipment_Equip
    '
    Me.mnuEquipment_Equip.Name = "mnuEquipment_Equip"
    Me.mnuEquipment_Equip.Size = New System.Drawing.Size(169, 22)
    Me.mnuEquipment_Equip.Text = "Equipment"
    '
    'mnuEquipment_Types
    '
    Me.mnuEquipment_Types.Name = "mnuEquipment_Types"
    Me.mnuEquipment_Types.Size = New System.Drawing.Size(169, 22)
    Me.mnuEquipment_Types.Text = "Equipment Types"
    '
    'mnuEquipment_Waybills
    '
    Me.mnuEquipment_Waybills.Name = "mnuEquipment_Waybills"
    Me.mnuEquipment_Waybills.Size = New System.Drawing.Size(169, 22)
    Me.mnuEquipment_Waybills.Text = "Waybills"
    '
    'mnuEquipment_Waybills_Directory
    '
    Me.mnuEquipment_Waybills_Directory.Name = "mnuEquipment_Waybills_Directory"
    Me.mnuEquipment_Waybills_Directory.Size = New System.Drawing.Size(169, 22)
    Me.mnuEquipment_Waybills_Directory.Text = "Waybills Directory"
    '
    'HelpToolStripMenuItem
    '
    Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelp_About})
    Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
    Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
    Me.HelpToolStripMenuItem.Text = "Help"
    '
    'mnuHelp_About
    '
    Me.mnuHelp_About.Name = "mnuHelp_About"
    Me.mnuHelp_About.Size = New System.Drawing.Size(107, 22)
    Me.mnuHelp_About.Text = "About"
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label6.ForeColor = System.Drawing.Color.Blue
    Me.Label6.Location = New System.Drawing.Point(18, 205)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(169, 17)
    Me.Label6.TabIndex = 27
    Me.Label6.Text = "Check Out Information"
    '
    'Label7
    '
    Me.Label7.AutoSize = True
    Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label7.Location = New System.Drawing.Point(18, 241)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(127, 17)
    Me.Label7.TabIndex = 28
    Me.Label7.Text = "Check Out Date:"
    '
    'btnSetDate
    '
    Me.btnSetDate.FlatAppearance.BorderColor = System.Drawing.Color.Black
    Me.btnSetDate.Location = New System.Drawing.Point(147, 238)
    Me.btnSetDate.Name = "btnSetDate"
    Me.btnSetDate.Size = New System.Drawing.Size(39, 23)
    Me.btnSetDate.TabIndex = 0
    Me.btnSetDate.Text = "Set"
    Me.btnSetDate.UseVisualStyleBackColor = True
    '
    'txtDate
    '
    Me.txtDate.BackColor = System.Drawing.Color.White
    Me.txtDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtDate.Location = New System.Drawing.Point(192, 238)
    Me.txtDate.MaxLength = 25
    Me.txtDate.Name = "txtDate"
    Me.txtDate.Size = New System.Drawing.Size(99, 23)
    Me.txtDate.TabIndex = 1
    '
    'txtFirstName
    '
    Me.txtFirstName.BackColor = System.Drawing.Color.White
    Me.txtFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtFirstName.Location = New System.Drawing.Point(192, 267)
    Me.txtFirstName.MaxLength = 50
    Me.txtFirstName.Name = "txtFirstName"
    Me.txtFirstName.Size = New System.Drawing.Size(244, 23)
    Me.txtFirstName.TabIndex = 2
    '
    'Label8
    '
    Me.Label8.AutoSize = True
    Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label8.Location = New System.Drawing.Point(18, 270)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(91, 17)
    Me.Label8.TabIndex = 29
    Me.Label8.Text = "First Name:"
    '
    'Label9
    '
    Me.Label9.AutoSize = True
    Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label9.Location = New System.Drawing.Point(18, 302)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(90, 17)
    Me.Label9.TabIndex = 30
    Me.Label9.Text = "Last Name:"
    '
    'Label10
    '
    Me.Label10.AutoSize = True
    Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label10.Location = New System.Drawing.Point(18, 330)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(59, 17)
    Me.Label10.TabIndex = 31
    Me.Label10.Text = "Phone:"
    '
    'Label11
    '
    Me.Label11.AutoSize = True
    Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label11.Location = New System.Drawing.Point(18, 358)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(113, 17)
    Me.Label11.TabIndex = 32
    Me.Label11.Text = "Resource Nbr:"
    '
    'Label12
    '
    Me.Label12.AutoSize = True
    Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label12.Location = New System.Drawing.Point(18, 481)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(88, 17)
    Me.Label12.TabIndex = 33
    Me.Label12.Text = "Home Unit:"
    '
    'Label13
    '
    Me.Label13.AutoSize = True
    Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label13.Location = New System.Drawing.Point(18, 513)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(96, 17)
    Me.Label13.TabIndex = 34
    Me.Label13.Text = "Assignment:"
    '
    'Label14
    '
    Me.Label14.AutoSize = True
    Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label14.Location = New System.Drawing.Point(18, 551)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(87, 17)
    Me.Label14.TabIndex = 35
    Me.Label14.Text = "Comments:"
    '
    'txtLastName
    '
    Me.txtLastName.BackColor = System.Drawing.Color.White
    Me.txtLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtLastName.Location = New System.Drawing.Point(192, 302)
    Me.txtLastName.MaxLength = 50
    Me.txtLastName.Name = "txtLastName"
    Me.txtLastName.Size = New System.Drawing.Size(244, 23)
    Me.txtLastName.TabIndex = 3
    '
    'txtPhone
    '
    Me.txtPhone.BackColor = System.Drawing.Color.White
    Me.txtPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtPhone.Location = New System.Drawing.Point(192, 331)
    Me.txtPhone.MaxLength = 12
    Me.txtPhone.Name = "txtPhone"
    Me.txtPhone.Size = New System.Drawing.Size(99, 23)
    Me.txtPhone.TabIndex = 4
    '
    'txtResNbr1
    '
    Me.txtResNbr1.BackColor = System.Drawing.Color.White
    Me.txtResNbr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtResNbr1.Location = New System.Drawing.Point(192, 360)
    Me.txtResNbr1.MaxLength = 1
    Me.txtResNbr1.Name = "txtResNbr1"
    Me.txtResNbr1.Size = New System.Drawing.Size(22, 23)
    Me.txtResNbr1.TabIndex = 5
    '
    'txtResNbr2
    '
    Me.txtResNbr2.BackColor = System.Drawing.Color.White
    Me.txtResNbr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtResNbr2.Location = New System.Drawing.Point(220, 360)
    Me.txtResNbr2.Name = "txtResNbr2"
    Me.txtResNbr2.Size = New System.Drawing.Size(50, 23)
    Me.txtResNbr2.TabIndex = 6
    '
    'rbCaseYes
    '
    Me.rbCaseYes.AutoSize = True
    Me.rbCaseYes.Checked = True
    Me.rbCaseYes.Location = New System.Drawing.Point(22, 19)
    Me.rbCaseYes.Name = "rbCaseYes"
    Me.rbCaseYes.Size = New System.Drawing.Size(43, 17)
    Me.rbCaseYes.TabIndex = 30
    Me.rbCaseYes.TabStop = True
    Me.rbCaseYes.Text = "Yes"
    Me.rbCaseYes.UseVisualStyleBackColor = True
    '
    'rbCaseNo
    '
    Me.rbCaseNo.AutoSize = True
    Me.rbCaseNo.Location = New System.Drawing.Point(22, 42)
    Me.rbCaseNo.Name = "rbCaseNo"
    Me.rbCaseNo.Size = New System.Drawing.Size(39, 17)
    Me.rbCaseNo.TabIndex = 31
    Me.rbCaseNo.Text = "No"
    Me.rbCaseNo.UseVisualStyleBackColor = True
    '
    'txtUnit
    '
    Me.txtUnit.BackColor = System.Drawing.Color.White
    Me.txtUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtUnit.Location = New System.Drawing.Point(154, 478)
    Me.txtUnit.MaxLength = 50
    Me.txtUnit.Name = "txtUnit"
    Me.txtUnit.Size = New System.Drawing.Size(414, 23)
    Me.txtUnit.TabIndex = 9
    '
    'txtAssignment
    '
    Me.txtAssignment.BackColor = System.Drawing.Color.White
    Me.txtAssignment.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtAssignment.Location = New System.Drawing.Point(153, 513)
    Me.txtAssignment.MaxLength = 50
    Me.txtAssignment.Name = "txtAssignment"
    Me.txtAssignment.Size = New System.Drawing.Size(415, 23)
    Me.txtAssignment.TabIndex = 10
    '
    'txtComments
    '
    Me.txtComments.BackColor = System.Drawing.Color.White
    Me.txtComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtComments.Location = New System.Drawing.Point(154, 551)
    Me.txtComments.MaxLength = 50
    Me.txtComments.Multiline = True
    Me.txtComments.Name = "txtComments"
    Me.txtComments.Size = New System.Drawing.Size(414, 62)
    Me.txtComments.TabIndex = 11
    '
    'Label16
    '
    Me.Label16.AutoSize = True
    Me.Label16.Location = New System.Drawing.Point(277, 365)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(62, 13)
    Me.Label16.TabIndex = 41
    Me.Label16.Text = "(ie. O   123)"
    '
    'Label17
    '
    Me.Label17.AutoSize = True
    Me.Label17.Location = New System.Drawing.Point(297, 336)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(79, 13)
    Me.Label17.TabIndex = 40
    Me.Label17.Text = "(303-123-4567)"
    '
    'btnSave
    '
    Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnSave.Location = New System.Drawing.Point(153, 634)
    Me.btnSave.Name = "btnSave"
    Me.btnSave.Size = New System.Drawing.Size(75, 32)
    Me.btnSave.TabIndex = 12
    Me.btnSave.Text = "Save"
    Me.btnSave.UseVisualStyleBackColor = True
    '
    'btnCheckIn
    '
    Me.btnCheckIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnCheckIn.Location = New System.Drawing.Point(264, 634)
    Me.btnCheckIn.Name = "btnCheckIn"
    Me.btnCheckIn.Size = New System.Drawing.Size(134, 32)
    Me.btnCheckIn.TabIndex = 13
    Me.btnCheckIn.Text = "Check In Radio"
    Me.btnCheckIn.UseVisualStyleBackColor = True
    '
    'Label18
    '
    Me.Label18.AutoSize = True
    Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label18.ForeColor = System.Drawing.Color.Red
    Me.Label18.Location = New System.Drawing.Point(442, 267)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(25, 31)
    Me.Label18.TabIndex = 38
    Me.Label18.Text = "*"
    '
    'Label19
    '
    Me.Label19.AutoSize = True
    Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label19.ForeColor = System.Drawing.Color.Red
    Me.Label19.Location = New System.Drawing.Point(297, 233)
    Me.Label19.Name = "Label19"
    Me.Label19.Size = New System.Drawing.Size(25, 31)
    Me.Label19.TabIndex = 37
    Me.Label19.Text = "*"
    '
    'Label20
    '
    Me.Label20.AutoSize = True
    Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label20.ForeColor = System.Drawing.Color.Red
    Me.Label20.Location = New System.Drawing.Point(442, 298)
    Me.Label20.Name = "Label20"
    Me.Label20.Size = New System.Drawing.Size(25, 31)
    Me.Label20.TabIndex = 39
    Me.Label20.Text = "*"
    '
    'rbMicNo
    '
    Me.rbMicNo.AutoSize = True
    Me.rbMicNo.Checked = True
    Me.rbMicNo.Location = New System.Drawing.Point(19, 46)
    Me.rbMicNo.Name = "rbMicNo"
    Me.rbMicNo.Size = New System.Drawing.Size(39, 17)
    Me.rbMicNo.TabIndex = 44
    Me.rbMicNo.TabStop = True
    Me.rbMicNo.Text = "No"
    Me.rbMicNo.UseVisualStyleBackColor = True
    '
    'rbMicYes
    '
    Me.rbMicYes.AutoSize = True
    Me.rbMicYes.Location = New System.Drawing.Point(19, 23)
    Me.rbMicYes.Name = "rbMicYes"
    Me.rbMicYes.Size = New System.Drawing.Size(43, 17)
    Me.rbMicYes.TabIndex = 43
    Me.rbMicYes.Text = "Yes"
    Me.rbMicYes.UseVisualStyleBackColor = True
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.rbCaseYes)
    Me.GroupBox1.Controls.Add(Me.rbCaseNo)
    Me.GroupBox1.Location = New System.Drawing.Point(191, 389)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(87, 66)
    Me.GroupBox1.TabIndex = 7
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Case? :"
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.rbMicYes)
    Me.GroupBox2.Controls.Add(Me.rbMicNo)
    Me.GroupBox2.Location = New System.Drawing.Point(302, 389)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(74, 66)
    Me.GroupBox2.TabIndex = 8
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "Mic? :"
    '
    'txtID
    '
    Me.txtID.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.txtID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtID.Location = New System.Drawing.Point(321, 27)
    Me.txtID.Name = "txtID"
    Me.txtID.ReadOnly = True
    Me.txtID.Size = New System.Drawing.Size(60, 23)
    Me.txtID.TabIndex = 16
    Me.txtID.Visible = False
    '
    'txtRadioTypeId
    '
    Me.txtRadioTypeId.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.txtRadioTypeId.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtRadioTypeId.Location = New System.Drawing.Point(387, 27)
    Me.txtRadioTypeId.Name = "txtRadioTypeId"
    Me.txtRadioTypeId.ReadOnly = True
    Me.txtRadioTypeId.Size = New System.Drawing.Size(60, 23)
    Me.txtRadioTypeId.TabIndex = 17
    Me.txtRadioTypeId.Visible = False
    '
    'txtIncidentId
    '
    Me.txtIncidentId.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.txtIncidentId.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtIncidentId.Location = New System.Drawing.Point(12, 652)
    Me.txtIncidentId.Name = "txtIncidentId"
    Me.txtIncidentId.ReadOnly = True
    Me.txtIncidentId.Size = New System.Drawing.Size(42, 23)
    Me.txtIncidentId.TabIndex = 36
    '
    'Label15
    '
    Me.Label15.AutoSize = True
    Me.Label15.Location = New System.Drawing.Point(318, 243)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(71, 13)
    Me.Label15.TabIndex = 42
    Me.Label15.Text = "(mm/dd/yyyy)"
    '
    'Label21
    '
    Me.Label21.AutoSize = True
    Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label21.Location = New System.Drawing.Point(658, 99)
    Me.Label21.Name = "Label21"
    Me.Label21.Size = New System.Drawing.Size(127, 17)
    Me.Label21.TabIndex = 43
    Me.Label21.Text = "Select By Name:"
    '
    'cmbName
    '
    Me.cmbName.FormattingEnabled = True
    Me.cmbName.Location = New System.Drawing.Point(814, 95)
    Me.cmbName.Name = "cmbName"
    Me.cmbName.Size = New System.Drawing.Size(235, 21)
    Me.cmbName.TabIndex = 44
    '
    'Label22
    '
    Me.Label22.AutoSize = True
    Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label22.Location = New System.Drawing.Point(658, 134)
    Me.Label22.Name = "Label22"
    Me.Label22.Size = New System.Drawing.Size(155, 17)
    Me.Label22.TabIndex = 45
    Me.Label22.Text = "Select By Resource:"
    '
    'cmbResource
    '
    Me.cmbResource.FormattingEnabled = True
    Me.cmbResource.Location = New System.Drawing.Point(814, 130)
    Me.cmbResource.Name = "cmbResource"
    Me.cmbResource.Size = New System.Drawing.Size(235, 21)
    Me.cmbResource.TabIndex = 46
    '
    'Label23
    '
    Me.Label23.AutoSize = True
    Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label23.Location = New System.Drawing.Point(658, 173)
    Me.Label23.Name = "Label23"
    Me.Label23.Size = New System.Drawing.Size(151, 17)
    Me.Label23.TabIndex = 47
    Me.Label23.Text = "Select By Cell/Sate:"
    '
    'cmbCellSate
    '
    Me.cmbCellSate.FormattingEnabled = True
    Me.cmbCellSate.Location = New System.Drawing.Point(814, 169)
    Me.cmbCellSate.Name = "cmbCellSate"
    Me.cmbCellSate.Size = New System.Drawing.Size(235, 21)
    Me.cmbCellSate.TabIndex = 48
    '
    'Label24
    '
    Me.Label24.AutoSize = True
    Me.Label24.Location = New System.Drawing.Point(770, 644)
    Me.Label24.Name = "Label24"
    Me.Label24.Size = New System.Drawing.Size(227, 13)
    Me.Label24.TabIndex = 49
    Me.Label24.Text = "Written by John Sample (COML,COMT,INCM)"
    '
    'GroupBox3
    '
    Me.GroupBox3.Controls.Add(Me.rbMagYes)
    Me.GroupBox3.Controls.Add(Me.rbMagNo)
    Me.GroupBox3.Location = New System.Drawing.Point(393, 389)
    Me.GroupBox3.Name = "GroupBox3"
    Me.GroupBox3.Size = New System.Drawing.Size(74, 66)
    Me.GroupBox3.TabIndex = 45
    Me.GroupBox3.TabStop = False
    Me.GroupBox3.Text = "Mag? :"
    '
    'rbMagYes
    '
    Me.rbMagYes.AutoSize = True
    Me.rbMagYes.Location = New System.Drawing.Point(19, 23)
    Me.rbMagYes.Name = "rbMagYes"
    Me.rbMagYes.Size = New System.Drawing.Size(43, 17)
    Me.rbMagYes.TabIndex = 43
    Me.rbMagYes.Text = "Yes"
    Me.rbMagYes.UseVisualStyleBackColor = True
    '
    'rbMagNo
    '
    Me.rbMagNo.AutoSize = True
    Me.rbMagNo.Checked = True
    Me.rbMagNo.Location = New System.Drawing.Point(19, 46)
    Me.rbMagNo.Name = "rbMagNo"
    Me.rbMagNo.Size = New System.Drawing.Size(39, 17)
    Me.rbMagNo.TabIndex = 44
    Me.rbMagNo.TabStop = True
    Me.rbMagNo.Text = "No"
    Me.rbMagNo.UseVisualStyleBackColor = True
    '
    'Label25
    '
    Me.Label25.AutoSize = True
    Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label25.ForeColor = System.Drawing.Color.Red
    Me.Label25.Location = New System.Drawing.Point(339, 360)
    Me.Label25.Name = "Label25"
    Me.Label25.Size = New System.Drawing.Size(25, 31)
    Me.Label25.TabIndex = 50
    Me.Label25.Text = "*"
    '
    'mnuPersonnel_Chart
    '
    Me.mnuPersonnel_Chart.Name = "mnuPersonnel_Chart"
    Me.mnuPersonnel_Chart.Size = New System.Drawing.Size(180, 22)
    Me.mnuPersonnel_Chart.Text = "Chart"
    '
    'frmRadio
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(1104, 687)
    Me.ControlBox = False
    Me.Controls.Add(Me.Label25)
    Me.Controls.Add(Me.GroupBox3)
    Me.Controls.Add(Me.Label24)
    Me.Controls.Add(Me.Label23)
    Me.Controls.Add(Me.cmbCellSate)
    Me.Controls.Add(Me.Label22)
    Me.Controls.Add(Me.cmbResource)
    Me.Controls.Add(Me.Label21)
    Me.Controls.Add(Me.cmbName)
    Me.Controls.Add(Me.Label15)
    Me.Controls.Add(Me.txtIncidentId)
    Me.Controls.Add(Me.txtRadioTypeId)
    Me.Controls.Add(Me.txtID)
    Me.Controls.Add(Me.GroupBox2)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.Label20)
    Me.Controls.Add(Me.Label19)
    Me.Controls.Add(Me.Label18)
    Me.Controls.Add(Me.btnCheckIn)
    Me.Controls.Add(Me.btnSave)
    Me.Controls.Add(Me.Label17)
    Me.Controls.Add(Me.Label16)
    Me.Controls.Add(Me.txtComments)
    Me.Controls.Add(Me.txtAssignment)
    Me.Controls.Add(Me.txtUnit)
    Me.Controls.Add(Me.txtResNbr2)
    Me.Controls.Add(Me.txtResNbr1)
    Me.Controls.Add(Me.txtPhone)
    Me.Controls.Add(Me.txtLastName)
    Me.Controls.Add(Me.Label14)
    Me.Controls.Add(Me.Label13)
    Me.Controls.Add(Me.Label12)
    Me.Controls.Add(Me.Label11)
    Me.Controls.Add(Me.Label10)
    Me.Controls.Add(Me.Label9)
    Me.Controls.Add(Me.txtFirstName)
    Me.Controls.Add(Me.Label8)
    Me.Controls.Add(Me.txtDate)
    Me.Controls.Add(Me.btnSetDate)
    Me.Controls.Add(Me.Label7)
    Me.Controls.Add(Me.Label6)
    Me.Controls.Add(Me.Label5)
    Me.Controls.Add(Me.txtCellSate)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.txtRadioType)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.txtRadioNumber)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.txtRadioCache)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.cmbRadio)
    Me.Controls.Add(Me.btnExit)
    Me.Controls.Add(Me.MenuStrip1)
    Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MainMenuStrip = Me.MenuStrip1
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmRadio"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Radio Cache"
    Me.MenuStrip1.ResumeLayout(False)
    Me.MenuStrip1.PerformLayout()
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox2.PerformLayout()
    Me.GroupBox3.ResumeLayout(False)
    Me.GroupBox3.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  Friend WithEvents btnExit As Button
  Friend WithEvents cmbRadio As ComboBox
  Friend WithEvents Label1 As Label
  Friend WithEvents txtRadioCache As TextBox
  Friend WithEvents txtRadioNumber As TextBox
  Friend WithEvents Label2 As Label
  Friend WithEvents txtRadioType As TextBox
  Friend WithEvents Label3 As Label
  Friend WithEvents txtCellSate As TextBox
  Friend WithEvents Label4 As Label
  Friend WithEvents Label5 As Label
  Friend WithEvents MenuStrip1 As MenuStrip
  Friend WithEvents mnuFile As ToolStripMenuItem
  Friend WithEvents mnuFile_SelectIncident As ToolStripMenuItem
  Friend WithEvents mnuFile_Exit As ToolStripMenuItem
  Friend WithEvents mnuRadio As ToolStripMenuItem
  Friend WithEvents mnuRadio_AddCache As ToolStripMenuItem
  Friend WithEvents Label6 As Label
  Friend WithEvents Label7 As Label
  Friend WithEvents btnSetDate As Button
  Friend WithEvents txtDate As TextBox
  Friend WithEvents txtFirstName As TextBox
  Friend WithEvents Label8 As Label
  Friend WithEvents Label9 As Label
  Friend WithEvents Label10 As Label
  Friend WithEvents Label11 As Label
  Friend WithEvents Label12 As Label
  Friend WithEvents Label13 As Label
  Friend WithEvents Label14 As Label
  Friend WithEvents txtLastName As TextBox
  Friend WithEvents txtPhone As TextBox
  Friend WithEvents txtResNbr1 As TextBox
  Friend WithEvents txtResNbr2 As TextBox
  Friend WithEvents rbCaseYes As RadioButton
  Friend WithEvents rbCaseNo As RadioButton
  Friend WithEvents txtUnit As TextBox
  Friend WithEvents txtAssignment As TextBox
  Friend WithEvents txtComments As TextBox
  Friend WithEvents Label16 As Label
  Friend WithEvents Label17 As Label
  Friend WithEvents btnSave As Button
  Friend WithEvents btnCheckIn As Button
  Friend WithEvents Label18 As Label
  Friend WithEvents Label19 As Label
  Friend WithEvents Label20 As Label
  Friend WithEvents rbMicNo As RadioButton
  Friend WithEvents rbMicYes As RadioButton
  Friend WithEvents GroupBox1 As GroupBox
  Friend WithEvents GroupBox2 As GroupBox
  Friend WithEvents txtID As TextBox
  Friend WithEvents txtRadioTypeId As TextBox
  Friend WithEvents txtIncidentId As TextBox
  Friend WithEvents mnuFile_RefreshData As ToolStripMenuItem
  Friend WithEvents Label15 As Label
  Friend WithEvents Label21 As Label
  Friend WithEvents cmbName As ComboBox
  Friend WithEvents Label22 As Label
  Friend WithEvents cmbResource As ComboBox
  Friend WithEvents Label23 As Label
  Friend WithEvents cmbCellSate As ComboBox
  Friend WithEvents CellSatellitePhonesToolStripMenuItem As ToolStripMenuItem
  Friend WithEvents mnuCellUpdate As ToolStripMenuItem
  Friend WithEvents mnuFile_BackupDB As ToolStripMenuItem
  Friend WithEvents mnuRadio_RadioTypes As ToolStripMenuItem
  Friend WithEvents mnuRadio_Count As ToolStripMenuItem
  Friend WithEvents HelpToolStripMenuItem As ToolStripMenuItem
  Friend WithEvents mnuHelp_About As ToolStripMenuItem
  Friend WithEvents Label24 As Label
  Friend WithEvents mnuFile_DatabaseName As ToolStripMenuItem
  Friend WithEvents mnuPersonnel As ToolStripMenuItem
  Friend WithEvents mnuPersonnel_Add As ToolStripMenuItem
  Friend WithEvents mnuRadio_History As ToolStripMenuItem
  Friend WithEvents mnuTransfer As ToolStripMenuItem
  Friend WithEvents mnuTransfer_Copy As ToolStripMenuItem
  Friend WithEvents mnuTransfer_Paste As ToolStripMenuItem
  Friend WithEvents mnuRadio_DeleteCache As ToolStripMenuItem
  Friend WithEvents mnuEquipment As ToolStripMenuItem
  Friend WithEvents mnuEquipment_Types As ToolStripMenuItem
  Friend WithEvents mnuEquipment_Equip As ToolStripMenuItem
  Friend WithEvents mnuEquipment_Waybills As ToolStripMenuItem
  Friend WithEvents mnuEquipment_Waybills_Directory As ToolStripMenuItem
  Friend WithEvents GroupBox3 As GroupBox
  Friend WithEvents rbMagYes As RadioButton
  Friend WithEvents rbMagNo As RadioButton
  Friend WithEvents Label25 As Label
  Friend WithEvents menuRadio_Defective As ToolStripMenuItem
  Friend WithEvents mnuPersonnel_Chart As ToolStripMenuItem
End Class
