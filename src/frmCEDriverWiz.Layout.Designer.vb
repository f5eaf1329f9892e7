Partial Public Class frmCEDriverWiz
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCEDriverWiz))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtLocation = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtProject = New System.Windows.Forms.TextBox()
        Me.txtDriverDescription = New System.Windows.Forms.TextBox()
        Me.txtStreamName = New System.Windows.Forms.TextBox()
        Me.txtStreamPrefix = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdDriver = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chkTestIOCTLs = New System.Windows.Forms.CheckBox()
        Me.chkDriver = New System.Windows.Forms.CheckBox()
        Me.chkSimpleTest = New System.Windows.Forms.CheckBox()
        Me.chkTestApp = New System.Windows.Forms.CheckBox()
        Me.chkUserMode = New System.Windows.Forms.CheckBox()
        Me.chkUnloadDriver = New System.Windows.Forms.CheckBox()
        Me.chkReload = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtTestDriverLoadedDescription = New System.Windows.Forms.TextBox()
        Me.txtTestDriverDescription = New System.Windows.Forms.TextBox()
        Me.txtUserModeLoadDescription = New System.Windows.Forms.TextBox()
        Me.txtUnloadDescription = New System.Windows.Forms.TextBox()
        Me.txtDynamicLoadDescription = New System.Windows.Forms.TextBox()
        Me.txtTestIOCTLSDescription = New System.Windows.Forms.TextBox()
        Me.cmdIOCTLs = New System.Windows.Forms.Button()
        Me.cmdDynamicLoad = New System.Windows.Forms.Button()
        Me.cmdUnload = New System.Windows.Forms.Button()
        Me.cmdUserMode = New System.Windows.Forms.Button()
        Me.cmdTestApp = New System.Windows.Forms.Button()
        Me.cmdBasicTest = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.chkTestPowerIOCTLs = New System.Windows.Forms.CheckBox()
        Me.txtTestPowerIOCTLSDescription = New System.Windows.Forms.TextBox()
        Me.cmdPowerIOCTLs = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmdAll = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cmdSelectAll = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.txtVendor = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CleanUpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetStandardModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CEDriverWizWebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CEDriverWizTemplatesWebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CEComponentWizWebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JallabexcomWebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ObritraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CEDriverWizTwitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PublishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowowDevProjsInCatalogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PublishDriverToCatalog_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnpublishDriverInCatalogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.chkAdavncedIOCTLs = New System.Windows.Forms.RadioButton()
        Me.chkSimpleIOCTLs = New System.Windows.Forms.RadioButton()
        Me.chkStdAfx = New System.Windows.Forms.CheckBox()
        Me.chkNoIOCTLs = New System.Windows.Forms.RadioButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.cmdFileWiz = New System.Windows.Forms.Button()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.grpCEVersioon = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.radCE6 = New System.Windows.Forms.RadioButton()
        Me.radC7 = New System.Windows.Forms.RadioButton()
        Me.cmdAutoLaunch = New System.Windows.Forms.Button()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.RectangleShape4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.RectangleShape6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.chkDeviceContext = New System.Windows.Forms.CheckBox()
        Me.chkOpenContext = New System.Windows.Forms.CheckBox()
        Me.MaxDevContext = New System.Windows.Forms.NumericUpDown()
        Me.MaxOpenContext = New System.Windows.Forms.NumericUpDown()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.chkPowerIOCTLs = New System.Windows.Forms.CheckBox()
        Me.chkSharedMemory = New System.Windows.Forms.CheckBox()
        Me.KernelUserModeGroupBox = New System.Windows.Forms.GroupBox()
        Me.radUserMode = New System.Windows.Forms.RadioButton()
        Me.radKernel = New System.Windows.Forms.RadioButton()
        Me.chkRETAILMSG = New System.Windows.Forms.RadioButton()
        Me.chkDEBUGMSG = New System.Windows.Forms.RadioButton()
        Me.chkDEBUGMSGZONES = New System.Windows.Forms.RadioButton()
        Me.GroupBoxIOCTLS = New System.Windows.Forms.GroupBox()
        Me.chkPowerIOCTLsImplemented = New System.Windows.Forms.CheckBox()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.GroupBoxDriverMSGS = New System.Windows.Forms.GroupBox()
        Me.RadioButtonNoDriverMessages = New System.Windows.Forms.RadioButton()
        Me.chkWprintf = New System.Windows.Forms.RadioButton()
        Me.chkRegistry = New System.Windows.Forms.CheckBox()
        Me.chkDeviceContextBuffer = New System.Windows.Forms.CheckBox()
        Me.chkShared_MemoryBuffer = New System.Windows.Forms.CheckBox()
        Me.chkOpenContextBuffer = New System.Windows.Forms.CheckBox()
        Me.chkNotOpenContext = New System.Windows.Forms.CheckBox()
        Me.GroupBoxAppMSGS = New System.Windows.Forms.GroupBox()
        Me.chkAppwprintf = New System.Windows.Forms.RadioButton()
        Me.chkStd_AfxApps = New System.Windows.Forms.CheckBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.chkAPPRETAILMSG = New System.Windows.Forms.RadioButton()
        Me.chkAPPDEBUGMSG = New System.Windows.Forms.RadioButton()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.chkRegistryImplemented = New System.Windows.Forms.CheckBox()
        Me.chkLoadAtStartUp = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.chkStandard = New System.Windows.Forms.CheckBox()
        Me.chkProfesional = New System.Windows.Forms.CheckBox()
        Me.chkNoBuffer = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCEVersioon.SuspendLayout()
        CType(Me.MaxDevContext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaxOpenContext, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KernelUserModeGroupBox.SuspendLayout()
        Me.GroupBoxIOCTLS.SuspendLayout()
        Me.GroupBoxDriverMSGS.SuspendLayout()
        Me.GroupBoxAppMSGS.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(45, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Project"
        '
        'txtLocation
        '
        Me.txtLocation.CausesValidation = False
        Me.txtLocation.Location = New System.Drawing.Point(129, 75)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(290, 20)
        Me.txtLocation.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(42, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Location"
        '
        'txtProject
        '
        Me.txtProject.CausesValidation = False
        Me.txtProject.Location = New System.Drawing.Point(129, 34)
        Me.txtProject.Name = "txtProject"
        Me.txtProject.ReadOnly = True
        Me.txtProject.Size = New System.Drawing.Size(292, 20)
        Me.txtProject.TabIndex = 4
        '
        'txtDriverDescription
        '
        Me.txtDriverDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDriverDescription.BackColor = System.Drawing.Color.Lavender
        Me.txtDriverDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDriverDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDriverDescription.Location = New System.Drawing.Point(474, 4)
        Me.txtDriverDescription.Name = "txtDriverDescription"
        Me.txtDriverDescription.Size = New System.Drawing.Size(414, 20)
        Me.txtDriverDescription.TabIndex = 5
        Me.txtDriverDescription.Text = "A basic stream driver of the Strings buffer type"
        '
        'txtStreamName
        '
        Me.txtStreamName.CausesValidation = False
        Me.ErrorProvider1.SetError(Me.txtStreamName, "Please enter the stream driver name")
        Me.txtStreamName.Location = New System.Drawing.Point(129, 116)
        Me.txtStreamName.Name = "txtStreamName"
        Me.txtStreamName.Size = New System.Drawing.Size(153, 20)
        Me.txtStreamName.TabIndex = 6
        Me.txtStreamName.Text = "MyStream"
        '
        'txtStreamPrefix
        '
        Me.ErrorProvider1.SetError(Me.txtStreamPrefix, "Prefix requires 3 characters")
        Me.txtStreamPrefix.Location = New System.Drawing.Point(129, 155)
        Me.txtStreamPrefix.Name = "txtStreamPrefix"
        Me.txtStreamPrefix.Size = New System.Drawing.Size(57, 20)
        Me.txtStreamPrefix.TabIndex = 7
        Me.txtStreamPrefix.Text = "STR"
        Me.txtStreamPrefix.WordWrap = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Lavender
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(172, 29)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Stream Driver"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(21, 116)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Stream Name"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(21, 155)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Stream Prefix"
        '
        'cmdDriver
        '
        Me.cmdDriver.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDriver.Location = New System.Drawing.Point(225, 3)
        Me.cmdDriver.Name = "cmdDriver"
        Me.cmdDriver.Size = New System.Drawing.Size(243, 23)
        Me.cmdDriver.TabIndex = 12
        Me.cmdDriver.Text = "Create Stream Driver Subproject"
        Me.cmdDriver.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(448, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Driver Options"
        '
        'chkTestIOCTLs
        '
        Me.chkTestIOCTLs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkTestIOCTLs.AutoSize = True
        Me.chkTestIOCTLs.BackColor = System.Drawing.Color.Lavender
        Me.chkTestIOCTLs.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkTestIOCTLs.Enabled = False
        Me.chkTestIOCTLs.Location = New System.Drawing.Point(181, 177)
        Me.chkTestIOCTLs.Name = "chkTestIOCTLs"
        Me.chkTestIOCTLs.Size = New System.Drawing.Size(38, 23)
        Me.chkTestIOCTLs.TabIndex = 30
        Me.chkTestIOCTLs.Tag = "TESTIOCTLSAPP_PROJ"
        Me.chkTestIOCTLs.UseVisualStyleBackColor = False
        '
        'chkDriver
        '
        Me.chkDriver.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDriver.AutoSize = True
        Me.chkDriver.BackColor = System.Drawing.Color.Lavender
        Me.chkDriver.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDriver.Checked = True
        Me.chkDriver.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDriver.Location = New System.Drawing.Point(181, 3)
        Me.chkDriver.Name = "chkDriver"
        Me.chkDriver.Size = New System.Drawing.Size(38, 23)
        Me.chkDriver.TabIndex = 11
        Me.chkDriver.Tag = "DRIVER_PROJ"
        Me.chkDriver.UseVisualStyleBackColor = False
        '
        'chkSimpleTest
        '
        Me.chkSimpleTest.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSimpleTest.AutoSize = True
        Me.chkSimpleTest.BackColor = System.Drawing.Color.White
        Me.chkSimpleTest.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkSimpleTest.Location = New System.Drawing.Point(181, 32)
        Me.chkSimpleTest.Name = "chkSimpleTest"
        Me.chkSimpleTest.Size = New System.Drawing.Size(38, 23)
        Me.chkSimpleTest.TabIndex = 19
        Me.chkSimpleTest.Tag = "BASICTESTAPP_PROJ"
        Me.chkSimpleTest.UseVisualStyleBackColor = False
        Me.chkSimpleTest.Visible = False
        '
        'chkTestApp
        '
        Me.chkTestApp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkTestApp.AutoSize = True
        Me.chkTestApp.BackColor = System.Drawing.Color.Lavender
        Me.chkTestApp.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkTestApp.Location = New System.Drawing.Point(181, 61)
        Me.chkTestApp.Name = "chkTestApp"
        Me.chkTestApp.Size = New System.Drawing.Size(38, 23)
        Me.chkTestApp.TabIndex = 20
        Me.chkTestApp.Tag = "TESTAPP_PROJ"
        Me.chkTestApp.UseVisualStyleBackColor = False
        Me.chkTestApp.Visible = False
        '
        'chkUserMode
        '
        Me.chkUserMode.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkUserMode.AutoSize = True
        Me.chkUserMode.BackColor = System.Drawing.Color.White
        Me.chkUserMode.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkUserMode.Location = New System.Drawing.Point(181, 90)
        Me.chkUserMode.Name = "chkUserMode"
        Me.chkUserMode.Size = New System.Drawing.Size(38, 23)
        Me.chkUserMode.TabIndex = 17
        Me.chkUserMode.Tag = "LOADAPP_PROJ"
        Me.chkUserMode.UseVisualStyleBackColor = False
        Me.chkUserMode.Visible = False
        '
        'chkUnloadDriver
        '
        Me.chkUnloadDriver.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkUnloadDriver.AutoSize = True
        Me.chkUnloadDriver.BackColor = System.Drawing.Color.Lavender
        Me.chkUnloadDriver.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkUnloadDriver.Location = New System.Drawing.Point(181, 119)
        Me.chkUnloadDriver.Name = "chkUnloadDriver"
        Me.chkUnloadDriver.Size = New System.Drawing.Size(38, 23)
        Me.chkUnloadDriver.TabIndex = 23
        Me.chkUnloadDriver.Tag = "UNLOADAPP_PROJ"
        Me.chkUnloadDriver.UseVisualStyleBackColor = False
        Me.chkUnloadDriver.Visible = False
        '
        'chkReload
        '
        Me.chkReload.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkReload.AutoSize = True
        Me.chkReload.BackColor = System.Drawing.Color.White
        Me.chkReload.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkReload.Location = New System.Drawing.Point(181, 148)
        Me.chkReload.Name = "chkReload"
        Me.chkReload.Size = New System.Drawing.Size(38, 23)
        Me.chkReload.TabIndex = 18
        Me.chkReload.Tag = "RELOADAPP_PROJ"
        Me.chkReload.UseVisualStyleBackColor = False
        Me.chkReload.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.chkTestIOCTLs, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label23, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label18, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label19, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.chkDriver, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label20, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label24, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDriverDescription, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTestDriverLoadedDescription, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTestDriverDescription, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtUserModeLoadDescription, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtUnloadDescription, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDynamicLoadDescription, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTestIOCTLSDescription, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdIOCTLs, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.chkReload, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.chkUnloadDriver, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.chkUserMode, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.chkTestApp, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.chkSimpleTest, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdDynamicLoad, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdUnload, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdUserMode, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdTestApp, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdBasicTest, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdDriver, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label32, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.chkTestPowerIOCTLs, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTestPowerIOCTLSDescription, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdPowerIOCTLs, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox2, 3, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdAll, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label25, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdSelectAll, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 9)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 347)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 10
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(891, 291)
        Me.TableLayoutPanel1.TabIndex = 14
        '
        'Label17
        '
        Me.Label17.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(3, 87)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(172, 29)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "User Mode Load Driver App"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Lavender
        Me.Label23.Enabled = False
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(3, 174)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(172, 29)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "Test IOCTLs App"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(3, 145)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(172, 29)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "Reload Driver App"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(3, 29)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(172, 29)
        Me.Label19.TabIndex = 11
        Me.Label19.Text = "Basic Test App"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Lavender
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(3, 58)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(172, 29)
        Me.Label20.TabIndex = 12
        Me.Label20.Text = "Test Driver App"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Lavender
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(3, 116)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(172, 29)
        Me.Label24.TabIndex = 19
        Me.Label24.Text = "Unload Driver App"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTestDriverLoadedDescription
        '
        Me.txtTestDriverLoadedDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTestDriverLoadedDescription.BackColor = System.Drawing.Color.White
        Me.txtTestDriverLoadedDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestDriverLoadedDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtTestDriverLoadedDescription.Location = New System.Drawing.Point(474, 33)
        Me.txtTestDriverLoadedDescription.Name = "txtTestDriverLoadedDescription"
        Me.txtTestDriverLoadedDescription.Size = New System.Drawing.Size(414, 20)
        Me.txtTestDriverLoadedDescription.TabIndex = 16
        Me.txtTestDriverLoadedDescription.Text = "Simply tests that any stream driver is loaded (Not neccessarily this driver)"
        '
        'txtTestDriverDescription
        '
        Me.txtTestDriverDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTestDriverDescription.BackColor = System.Drawing.Color.Lavender
        Me.txtTestDriverDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestDriverDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtTestDriverDescription.Location = New System.Drawing.Point(474, 62)
        Me.txtTestDriverDescription.Name = "txtTestDriverDescription"
        Me.txtTestDriverDescription.Size = New System.Drawing.Size(414, 20)
        Me.txtTestDriverDescription.TabIndex = 17
        Me.txtTestDriverDescription.Text = "Test a number of the stream driver functions except IOCTLs"
        '
        'txtUserModeLoadDescription
        '
        Me.txtUserModeLoadDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUserModeLoadDescription.BackColor = System.Drawing.Color.White
        Me.txtUserModeLoadDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserModeLoadDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtUserModeLoadDescription.Location = New System.Drawing.Point(474, 91)
        Me.txtUserModeLoadDescription.Name = "txtUserModeLoadDescription"
        Me.txtUserModeLoadDescription.Size = New System.Drawing.Size(414, 20)
        Me.txtUserModeLoadDescription.TabIndex = 14
        Me.txtUserModeLoadDescription.Text = "Loads required registry values for User Mode and then loads the driver"
        '
        'txtUnloadDescription
        '
        Me.txtUnloadDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUnloadDescription.BackColor = System.Drawing.Color.Lavender
        Me.txtUnloadDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnloadDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtUnloadDescription.Location = New System.Drawing.Point(474, 120)
        Me.txtUnloadDescription.Name = "txtUnloadDescription"
        Me.txtUnloadDescription.Size = New System.Drawing.Size(414, 20)
        Me.txtUnloadDescription.TabIndex = 20
        Me.txtUnloadDescription.Text = "Tests that the driver is loaded then unloads it"
        '
        'txtDynamicLoadDescription
        '
        Me.txtDynamicLoadDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDynamicLoadDescription.BackColor = System.Drawing.Color.White
        Me.txtDynamicLoadDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDynamicLoadDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDynamicLoadDescription.Location = New System.Drawing.Point(474, 149)
        Me.txtDynamicLoadDescription.Name = "txtDynamicLoadDescription"
        Me.txtDynamicLoadDescription.Size = New System.Drawing.Size(414, 20)
        Me.txtDynamicLoadDescription.TabIndex = 15
        Me.txtDynamicLoadDescription.Text = "Reloads driver using existing registry settings"
        '
        'txtTestIOCTLSDescription
        '
        Me.txtTestIOCTLSDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTestIOCTLSDescription.BackColor = System.Drawing.Color.Lavender
        Me.txtTestIOCTLSDescription.Enabled = False
        Me.txtTestIOCTLSDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestIOCTLSDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtTestIOCTLSDescription.Location = New System.Drawing.Point(474, 178)
        Me.txtTestIOCTLSDescription.Name = "txtTestIOCTLSDescription"
        Me.txtTestIOCTLSDescription.Size = New System.Drawing.Size(414, 20)
        Me.txtTestIOCTLSDescription.TabIndex = 18
        Me.txtTestIOCTLSDescription.Text = "Test for 10  IOCTLS"
        '
        'cmdIOCTLs
        '
        Me.cmdIOCTLs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdIOCTLs.Enabled = False
        Me.cmdIOCTLs.Location = New System.Drawing.Point(225, 177)
        Me.cmdIOCTLs.Name = "cmdIOCTLs"
        Me.cmdIOCTLs.Size = New System.Drawing.Size(243, 23)
        Me.cmdIOCTLs.TabIndex = 19
        Me.cmdIOCTLs.Text = "Create Test IOCTLs Subproject"
        Me.cmdIOCTLs.UseVisualStyleBackColor = True
        '
        'cmdDynamicLoad
        '
        Me.cmdDynamicLoad.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDynamicLoad.Location = New System.Drawing.Point(225, 148)
        Me.cmdDynamicLoad.Name = "cmdDynamicLoad"
        Me.cmdDynamicLoad.Size = New System.Drawing.Size(243, 23)
        Me.cmdDynamicLoad.TabIndex = 18
        Me.cmdDynamicLoad.Text = "Create Reload Driver App Subproject"
        Me.cmdDynamicLoad.UseVisualStyleBackColor = True
        '
        'cmdUnload
        '
        Me.cmdUnload.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdUnload.Location = New System.Drawing.Point(225, 119)
        Me.cmdUnload.Name = "cmdUnload"
        Me.cmdUnload.Size = New System.Drawing.Size(243, 23)
        Me.cmdUnload.TabIndex = 20
        Me.cmdUnload.Text = "Create Unload Driver App Subproject"
        Me.cmdUnload.UseVisualStyleBackColor = True
        '
        'cmdUserMode
        '
        Me.cmdUserMode.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdUserMode.Location = New System.Drawing.Point(225, 90)
        Me.cmdUserMode.Name = "cmdUserMode"
        Me.cmdUserMode.Size = New System.Drawing.Size(243, 23)
        Me.cmdUserMode.TabIndex = 15
        Me.cmdUserMode.Text = "Create  User Mode Load Driver App Subproject"
        Me.cmdUserMode.UseVisualStyleBackColor = True
        '
        'cmdTestApp
        '
        Me.cmdTestApp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdTestApp.Location = New System.Drawing.Point(225, 61)
        Me.cmdTestApp.Name = "cmdTestApp"
        Me.cmdTestApp.Size = New System.Drawing.Size(243, 23)
        Me.cmdTestApp.TabIndex = 17
        Me.cmdTestApp.Text = "Create Test Driver App. Subproject"
        Me.cmdTestApp.UseVisualStyleBackColor = True
        '
        'cmdBasicTest
        '
        Me.cmdBasicTest.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBasicTest.Location = New System.Drawing.Point(225, 32)
        Me.cmdBasicTest.Name = "cmdBasicTest"
        Me.cmdBasicTest.Size = New System.Drawing.Size(243, 23)
        Me.cmdBasicTest.TabIndex = 16
        Me.cmdBasicTest.Text = "Create Basic Test App Subproject"
        Me.cmdBasicTest.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.White
        Me.Label32.Enabled = False
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(3, 203)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(172, 29)
        Me.Label32.TabIndex = 41
        Me.Label32.Text = "Test Power IOCTLs App"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkTestPowerIOCTLs
        '
        Me.chkTestPowerIOCTLs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkTestPowerIOCTLs.AutoSize = True
        Me.chkTestPowerIOCTLs.BackColor = System.Drawing.Color.White
        Me.chkTestPowerIOCTLs.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkTestPowerIOCTLs.Enabled = False
        Me.chkTestPowerIOCTLs.Location = New System.Drawing.Point(181, 206)
        Me.chkTestPowerIOCTLs.Name = "chkTestPowerIOCTLs"
        Me.chkTestPowerIOCTLs.Size = New System.Drawing.Size(38, 23)
        Me.chkTestPowerIOCTLs.TabIndex = 42
        Me.chkTestPowerIOCTLs.Tag = "TESTPOWERIOCTLSAPP_PROJ"
        Me.chkTestPowerIOCTLs.UseVisualStyleBackColor = False
        '
        'txtTestPowerIOCTLSDescription
        '
        Me.txtTestPowerIOCTLSDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTestPowerIOCTLSDescription.BackColor = System.Drawing.Color.White
        Me.txtTestPowerIOCTLSDescription.Enabled = False
        Me.txtTestPowerIOCTLSDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestPowerIOCTLSDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtTestPowerIOCTLSDescription.Location = New System.Drawing.Point(474, 207)
        Me.txtTestPowerIOCTLSDescription.Name = "txtTestPowerIOCTLSDescription"
        Me.txtTestPowerIOCTLSDescription.Size = New System.Drawing.Size(414, 20)
        Me.txtTestPowerIOCTLSDescription.TabIndex = 43
        Me.txtTestPowerIOCTLSDescription.Text = "Test Power IOCTLs: CAPABILITIES,GET,SET,REGISTER_POWER_RELATIONSHIP"
        '
        'cmdPowerIOCTLs
        '
        Me.cmdPowerIOCTLs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPowerIOCTLs.BackColor = System.Drawing.Color.White
        Me.cmdPowerIOCTLs.Enabled = False
        Me.cmdPowerIOCTLs.Location = New System.Drawing.Point(225, 206)
        Me.cmdPowerIOCTLs.Name = "cmdPowerIOCTLs"
        Me.cmdPowerIOCTLs.Size = New System.Drawing.Size(243, 23)
        Me.cmdPowerIOCTLs.TabIndex = 44
        Me.cmdPowerIOCTLs.Text = "Create Test Power IOCTLs Subproject"
        Me.cmdPowerIOCTLs.UseVisualStyleBackColor = False
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox2.Location = New System.Drawing.Point(474, 266)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(414, 20)
        Me.TextBox2.TabIndex = 23
        Me.TextBox2.Text = "Creates all selected projects as well as an overall Dirs project file."
        '
        'Label10
        '
        Me.Label10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(225, 232)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(243, 29)
        Me.Label10.TabIndex = 36
        '
        'cmdAll
        '
        Me.cmdAll.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdAll.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAll.Location = New System.Drawing.Point(225, 264)
        Me.cmdAll.Name = "cmdAll"
        Me.cmdAll.Size = New System.Drawing.Size(243, 24)
        Me.cmdAll.TabIndex = 22
        Me.cmdAll.Text = "CREATE selected subprojects and Dirs "
        Me.cmdAll.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.White
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(181, 232)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(38, 29)
        Me.Label25.TabIndex = 40
        '
        'cmdSelectAll
        '
        Me.cmdSelectAll.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSelectAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdSelectAll.Location = New System.Drawing.Point(181, 264)
        Me.cmdSelectAll.Name = "cmdSelectAll"
        Me.cmdSelectAll.Size = New System.Drawing.Size(38, 24)
        Me.cmdSelectAll.TabIndex = 36
        Me.cmdSelectAll.Text = "ALL"
        Me.cmdSelectAll.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(3, 261)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(172, 30)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "- All selected and Dirs.  "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(47, 576)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(0, 13)
        Me.Label15.TabIndex = 39
        '
        'Label11
        '
        Me.Label11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(474, 196)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(414, 28)
        Me.Label11.TabIndex = 37
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.96333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.03667!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label21, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label22, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 40)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 39)
        Me.Label21.TabIndex = 9
        Me.Label21.Text = "Stream Driver Description"
        '
        'Label22
        '
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 20)
        Me.Label22.TabIndex = 8
        Me.Label22.Text = "Stream Driver Description"
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Location = New System.Drawing.Point(117, 3)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(208, 20)
        Me.TextBox1.TabIndex = 5
        '
        'Timer1
        '
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'txtVendor
        '
        Me.txtVendor.CausesValidation = False
        Me.ErrorProvider1.SetError(Me.txtVendor, "Please enter the driver Vendor  name")
        Me.txtVendor.Location = New System.Drawing.Point(129, 187)
        Me.txtVendor.Name = "txtVendor"
        Me.txtVendor.Size = New System.Drawing.Size(153, 20)
        Me.txtVendor.TabIndex = 40
        Me.txtVendor.Text = "Jallabex"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(210, 159)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(97, 13)
        Me.Label34.TabIndex = 24
        Me.Label34.Text = "3 Alpha Characters"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(301, 116)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(104, 13)
        Me.Label35.TabIndex = 25
        Me.Label35.Text = "At least 3 characters"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(194, 310)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(88, 23)
        Me.Button3.TabIndex = 28
        Me.Button3.Text = "Zip"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem, Me.PublishToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(891, 24)
        Me.MenuStrip1.TabIndex = 29
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CleanUpToolStripMenuItem, Me.SetStandardModeToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'CleanUpToolStripMenuItem
        '
        Me.CleanUpToolStripMenuItem.Name = "CleanUpToolStripMenuItem"
        Me.CleanUpToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.CleanUpToolStripMenuItem.Text = "&Clean Up"
        '
        'SetStandardModeToolStripMenuItem
        '
        Me.SetStandardModeToolStripMenuItem.Name = "SetStandardModeToolStripMenuItem"
        Me.SetStandardModeToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.SetStandardModeToolStripMenuItem.Text = "&Set Standard Mode"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem1, Me.CEDriverWizWebToolStripMenuItem, Me.CEDriverWizTemplatesWebToolStripMenuItem, Me.CEComponentWizWebToolStripMenuItem, Me.JallabexcomWebToolStripMenuItem, Me.ObritraToolStripMenuItem, Me.CEDriverWizTwitterToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(220, 22)
        Me.AboutToolStripMenuItem1.Text = "&About"
        '
        'CEDriverWizWebToolStripMenuItem
        '
        Me.CEDriverWizWebToolStripMenuItem.Name = "CEDriverWizWebToolStripMenuItem"
        Me.CEDriverWizWebToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.CEDriverWizWebToolStripMenuItem.Text = "CE&DriverWiz Web"
        '
        'CEDriverWizTemplatesWebToolStripMenuItem
        '
        Me.CEDriverWizTemplatesWebToolStripMenuItem.Name = "CEDriverWizTemplatesWebToolStripMenuItem"
        Me.CEDriverWizTemplatesWebToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.CEDriverWizTemplatesWebToolStripMenuItem.Text = "CEDriverWiz&Templates Web"
        '
        'CEComponentWizWebToolStripMenuItem
        '
        Me.CEComponentWizWebToolStripMenuItem.Name = "CEComponentWizWebToolStripMenuItem"
        Me.CEComponentWizWebToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.CEComponentWizWebToolStripMenuItem.Text = "CE&ComponentWiz Web"
        '
        'JallabexcomWebToolStripMenuItem
        '
        Me.JallabexcomWebToolStripMenuItem.Name = "JallabexcomWebToolStripMenuItem"
        Me.JallabexcomWebToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.JallabexcomWebToolStripMenuItem.Text = "&Jallabex.com Web"
        '
        'ObritraToolStripMenuItem
        '
        Me.ObritraToolStripMenuItem.Name = "ObritraToolStripMenuItem"
        Me.ObritraToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ObritraToolStripMenuItem.Text = "&Obritra Web"
        '
        'CEDriverWizTwitterToolStripMenuItem
        '
        Me.CEDriverWizTwitterToolStripMenuItem.Name = "CEDriverWizTwitterToolStripMenuItem"
        Me.CEDriverWizTwitterToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.CEDriverWizTwitterToolStripMenuItem.Text = "CEDriverWiz T&witter"
        '
        'PublishToolStripMenuItem
        '
        Me.PublishToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowowDevProjsInCatalogToolStripMenuItem, Me.PublishDriverToCatalog_ToolStripMenuItem, Me.UnpublishDriverInCatalogToolStripMenuItem})
        Me.PublishToolStripMenuItem.Name = "PublishToolStripMenuItem"
        Me.PublishToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.PublishToolStripMenuItem.Text = "&Publish"
        '
        'ShowowDevProjsInCatalogToolStripMenuItem
        '
        Me.ShowowDevProjsInCatalogToolStripMenuItem.Name = "ShowowDevProjsInCatalogToolStripMenuItem"
        Me.ShowowDevProjsInCatalogToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.ShowowDevProjsInCatalogToolStripMenuItem.Text = "Show &Development Driver Projects in Catalog"
        '
        'PublishDriverToCatalog_ToolStripMenuItem
        '
        Me.PublishDriverToCatalog_ToolStripMenuItem.Name = "PublishDriverToCatalog_ToolStripMenuItem"
        Me.PublishDriverToCatalog_ToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.PublishDriverToCatalog_ToolStripMenuItem.Text = "&Publish Driver to Catalog"
        '
        'UnpublishDriverInCatalogToolStripMenuItem
        '
        Me.UnpublishDriverInCatalogToolStripMenuItem.Name = "UnpublishDriverInCatalogToolStripMenuItem"
        Me.UnpublishDriverInCatalogToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.UnpublishDriverInCatalogToolStripMenuItem.Text = "&Unpublish Driver in Catalog"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label7, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(3, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 78)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Stream Driver Description"
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox1.Location = New System.Drawing.Point(53, 445)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(5, 72)
        Me.CheckBox1.TabIndex = 30
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(738, 94)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(146, 13)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "(c) Sample Author 2010-13"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 641)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(891, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 33
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel1.Text = "Ready"
        '
        'chkAdavncedIOCTLs
        '
        Me.chkAdavncedIOCTLs.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkAdavncedIOCTLs.AutoSize = True
        Me.chkAdavncedIOCTLs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAdavncedIOCTLs.ForeColor = System.Drawing.Color.Maroon
        Me.chkAdavncedIOCTLs.Location = New System.Drawing.Point(8, 54)
        Me.chkAdavncedIOCTLs.Name = "chkAdavncedIOCTLs"
        Me.chkAdavncedIOCTLs.Size = New System.Drawing.Size(110, 17)
        Me.chkAdavncedIOCTLs.TabIndex = 31
        Me.chkAdavncedIOCTLs.Tag = "ADVANCEDIOCTLs"
        Me.chkAdavncedIOCTLs.Text = "AdvancedIOCTLs"
        Me.chkAdavncedIOCTLs.UseVisualStyleBackColor = True
        '
        'chkSimpleIOCTLs
        '
        Me.chkSimpleIOCTLs.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkSimpleIOCTLs.AutoSize = True
        Me.chkSimpleIOCTLs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSimpleIOCTLs.ForeColor = System.Drawing.Color.Teal
        Me.chkSimpleIOCTLs.Location = New System.Drawing.Point(8, 35)
        Me.chkSimpleIOCTLs.Name = "chkSimpleIOCTLs"
        Me.chkSimpleIOCTLs.Size = New System.Drawing.Size(92, 17)
        Me.chkSimpleIOCTLs.TabIndex = 30
        Me.chkSimpleIOCTLs.Tag = "SIMPLEIOCTLs"
        Me.chkSimpleIOCTLs.Text = "SimpleIOCTLs"
        Me.chkSimpleIOCTLs.UseVisualStyleBackColor = True
        '
        'chkStdAfx
        '
        Me.chkStdAfx.AutoSize = True
        Me.chkStdAfx.Checked = True
        Me.chkStdAfx.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStdAfx.Location = New System.Drawing.Point(447, 320)
        Me.chkStdAfx.Name = "chkStdAfx"
        Me.chkStdAfx.Size = New System.Drawing.Size(165, 17)
        Me.chkStdAfx.TabIndex = 40
        Me.chkStdAfx.Tag = "STDAFX"
        Me.chkStdAfx.Text = "StdAfx (Precompiled headers)"
        Me.chkStdAfx.UseVisualStyleBackColor = True
        '
        'chkNoIOCTLs
        '
        Me.chkNoIOCTLs.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkNoIOCTLs.AutoSize = True
        Me.chkNoIOCTLs.Checked = True
        Me.chkNoIOCTLs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoIOCTLs.ForeColor = System.Drawing.Color.Green
        Me.chkNoIOCTLs.Location = New System.Drawing.Point(8, 16)
        Me.chkNoIOCTLs.Name = "chkNoIOCTLs"
        Me.chkNoIOCTLs.Size = New System.Drawing.Size(75, 17)
        Me.chkNoIOCTLs.TabIndex = 32
        Me.chkNoIOCTLs.TabStop = True
        Me.chkNoIOCTLs.Tag = "NOIOCTLs"
        Me.chkNoIOCTLs.Text = "NoIOCTLs"
        Me.chkNoIOCTLs.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(302, 133)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(103, 13)
        Me.Label16.TabIndex = 35
        Me.Label16.Text = "First character alpha"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.e101_Logo_GrayBackground2
        Me.PictureBox2.Location = New System.Drawing.Point(735, 25)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(156, 66)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 36
        Me.PictureBox2.TabStop = False
        '
        'cmdFileWiz
        '
        Me.cmdFileWiz.Location = New System.Drawing.Point(194, 282)
        Me.cmdFileWiz.Name = "cmdFileWiz"
        Me.cmdFileWiz.Size = New System.Drawing.Size(88, 23)
        Me.cmdFileWiz.TabIndex = 37
        Me.cmdFileWiz.Text = "ComponnetWiz"
        Me.cmdFileWiz.UseVisualStyleBackColor = True
        '
        'grpCEVersioon
        '
        Me.grpCEVersioon.Controls.Add(Me.RadioButton1)
        Me.grpCEVersioon.Controls.Add(Me.radCE6)
        Me.grpCEVersioon.Controls.Add(Me.radC7)
        Me.grpCEVersioon.Location = New System.Drawing.Point(213, 235)
        Me.grpCEVersioon.Name = "grpCEVersioon"
        Me.grpCEVersioon.Size = New System.Drawing.Size(220, 77)
        Me.grpCEVersioon.TabIndex = 38
        Me.grpCEVersioon.TabStop = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(7, 16)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(202, 17)
        Me.RadioButton1.TabIndex = 3
        Me.RadioButton1.Tag = "__COMPACT__8__"
        Me.RadioButton1.Text = "Windows Embedded Compact C2013"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'radCE6
        '
        Me.radCE6.AutoSize = True
        Me.radCE6.Location = New System.Drawing.Point(7, 50)
        Me.radCE6.Name = "radCE6"
        Me.radCE6.Size = New System.Drawing.Size(149, 17)
        Me.radCE6.TabIndex = 0
        Me.radCE6.Tag = "__CE__6__"
        Me.radCE6.Text = "Windows Embedded CE 6"
        Me.radCE6.UseVisualStyleBackColor = True
        '
        'radC7
        '
        Me.radC7.AutoSize = True
        Me.radC7.Checked = True
        Me.radC7.Location = New System.Drawing.Point(7, 33)
        Me.radC7.Name = "radC7"
        Me.radC7.Size = New System.Drawing.Size(177, 17)
        Me.radC7.TabIndex = 1
        Me.radC7.TabStop = True
        Me.radC7.Tag = "__COMPACT__7__"
        Me.radC7.Text = "Windows Embedded Compact 7"
        Me.radC7.UseVisualStyleBackColor = True
        '
        'cmdAutoLaunch
        '
        Me.cmdAutoLaunch.Enabled = False
        Me.cmdAutoLaunch.Location = New System.Drawing.Point(198, 259)
        Me.cmdAutoLaunch.Name = "cmdAutoLaunch"
        Me.cmdAutoLaunch.Size = New System.Drawing.Size(88, 23)
        Me.cmdAutoLaunch.TabIndex = 39
        Me.cmdAutoLaunch.Text = AutoLaunchDir
        Me.cmdAutoLaunch.UseVisualStyleBackColor = True
        Me.cmdAutoLaunch.Visible = False
        '
        'Timer3
        '
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(21, 187)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(41, 13)
        Me.Label27.TabIndex = 41
        Me.Label27.Text = "Vendor"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(302, 187)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(104, 13)
        Me.Label28.TabIndex = 42
        Me.Label28.Text = "At least 3 characters"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(303, 200)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(103, 13)
        Me.Label29.TabIndex = 43
        Me.Label29.Text = "First character alpha"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.ForeColor = System.Drawing.Color.Maroon
        Me.CheckBox2.Location = New System.Drawing.Point(462, 147)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(69, 17)
        Me.CheckBox2.TabIndex = 44
        Me.CheckBox2.Tag = "DATA_IO"
        Me.CheckBox2.Text = "IO: Open"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.ForeColor = System.Drawing.Color.Maroon
        Me.CheckBox3.Location = New System.Drawing.Point(462, 165)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(69, 17)
        Me.CheckBox3.TabIndex = 45
        Me.CheckBox3.Text = "IO: Read"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.ForeColor = System.Drawing.Color.Maroon
        Me.CheckBox4.Location = New System.Drawing.Point(462, 183)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(68, 17)
        Me.CheckBox4.TabIndex = 46
        Me.CheckBox4.Text = "IO: Write"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Checked = True
        Me.CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5.ForeColor = System.Drawing.Color.Maroon
        Me.CheckBox5.Location = New System.Drawing.Point(462, 201)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(93, 17)
        Me.CheckBox5.TabIndex = 47
        Me.CheckBox5.Text = "IO: IO_Control"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Checked = True
        Me.CheckBox6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox6.ForeColor = System.Drawing.Color.Maroon
        Me.CheckBox6.Location = New System.Drawing.Point(462, 219)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(69, 17)
        Me.CheckBox6.TabIndex = 48
        Me.CheckBox6.Text = "IO: Close"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.ForeColor = System.Drawing.Color.Olive
        Me.CheckBox7.Location = New System.Drawing.Point(462, 237)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(68, 17)
        Me.CheckBox7.TabIndex = 49
        Me.CheckBox7.Tag = "SEEK"
        Me.CheckBox7.Text = "IO: Seek"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.ForeColor = System.Drawing.Color.DarkMagenta
        Me.CheckBox8.Location = New System.Drawing.Point(462, 273)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(84, 17)
        Me.CheckBox8.TabIndex = 50
        Me.CheckBox8.Text = "PowerDown"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.ForeColor = System.Drawing.Color.DarkMagenta
        Me.CheckBox9.Location = New System.Drawing.Point(462, 291)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox9.TabIndex = 51
        Me.CheckBox9.Tag = "POWER"
        Me.CheckBox9.Text = "PowerUp"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.ForeColor = System.Drawing.Color.Green
        Me.CheckBox10.Location = New System.Drawing.Point(462, 111)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(86, 17)
        Me.CheckBox10.TabIndex = 52
        Me.CheckBox10.Tag = "PRECLOSE_PREDEINIT"
        Me.CheckBox10.Text = "IO: PreDeinit"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.ForeColor = System.Drawing.Color.Green
        Me.CheckBox11.Location = New System.Drawing.Point(462, 129)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(85, 17)
        Me.CheckBox11.TabIndex = 53
        Me.CheckBox11.Text = "IO: PreClose"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Checked = True
        Me.CheckBox12.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox12.Enabled = False
        Me.CheckBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox12.ForeColor = System.Drawing.Color.Green
        Me.CheckBox12.Location = New System.Drawing.Point(462, 75)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(44, 17)
        Me.CheckBox12.TabIndex = 54
        Me.CheckBox12.Tag = "DLLENTRY_INIT_DEINIT"
        Me.CheckBox12.Text = "Init"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Checked = True
        Me.CheckBox13.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox13.Enabled = False
        Me.CheckBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox13.ForeColor = System.Drawing.Color.Green
        Me.CheckBox13.Location = New System.Drawing.Point(462, 93)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(60, 17)
        Me.CheckBox13.TabIndex = 55
        Me.CheckBox13.Text = "DeInit"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape5, Me.RectangleShape4, Me.LineShape2, Me.RectangleShape6, Me.LineShape1, Me.RectangleShape3, Me.RectangleShape2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(891, 663)
        Me.ShapeContainer1.TabIndex = 56
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape5
        '
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 206
        Me.LineShape5.X2 = 206
        Me.LineShape5.Y1 = 219
        Me.LineShape5.Y2 = 337
        '
        'RectangleShape4
        '
        Me.RectangleShape4.Location = New System.Drawing.Point(6, 221)
        Me.RectangleShape4.Name = "RectangleShape4"
        Me.RectangleShape4.Size = New System.Drawing.Size(436, 121)
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LineShape2.BorderWidth = 10
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 586
        Me.LineShape2.X2 = 587
        Me.LineShape2.Y1 = 208
        Me.LineShape2.Y2 = 312
        '
        'RectangleShape6
        '
        Me.RectangleShape6.Location = New System.Drawing.Point(744, 124)
        Me.RectangleShape6.Name = "RectangleShape6"
        Me.RectangleShape6.Size = New System.Drawing.Size(139, 213)
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LineShape1.BorderWidth = 10
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 550
        Me.LineShape1.X2 = 591
        Me.LineShape1.Y1 = 209
        Me.LineShape1.Y2 = 209
        '
        'RectangleShape3
        '
        Me.RectangleShape3.Location = New System.Drawing.Point(442, 25)
        Me.RectangleShape3.Name = "RectangleShape3"
        Me.RectangleShape3.Size = New System.Drawing.Size(448, 317)
        '
        'RectangleShape2
        '
        Me.RectangleShape2.Location = New System.Drawing.Point(447, 71)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(119, 240)
        '
        'RectangleShape1
        '
        Me.RectangleShape1.Location = New System.Drawing.Point(-158, 98)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(451, 77)
        '
        'chkDeviceContext
        '
        Me.chkDeviceContext.AutoSize = True
        Me.chkDeviceContext.Enabled = False
        Me.chkDeviceContext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDeviceContext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkDeviceContext.Location = New System.Drawing.Point(772, 169)
        Me.chkDeviceContext.Name = "chkDeviceContext"
        Me.chkDeviceContext.Size = New System.Drawing.Size(113, 17)
        Me.chkDeviceContext.TabIndex = 57
        Me.chkDeviceContext.Tag = "DEVICECONTEXT"
        Me.chkDeviceContext.Text = "Device Context"
        Me.chkDeviceContext.UseVisualStyleBackColor = True
        '
        'chkOpenContext
        '
        Me.chkOpenContext.AutoSize = True
        Me.chkOpenContext.Enabled = False
        Me.chkOpenContext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpenContext.ForeColor = System.Drawing.Color.Maroon
        Me.chkOpenContext.Location = New System.Drawing.Point(772, 272)
        Me.chkOpenContext.Name = "chkOpenContext"
        Me.chkOpenContext.Size = New System.Drawing.Size(103, 17)
        Me.chkOpenContext.TabIndex = 58
        Me.chkOpenContext.Tag = "OPENCONTEXT"
        Me.chkOpenContext.Text = "Open Context"
        Me.chkOpenContext.UseVisualStyleBackColor = True
        '
        'MaxDevContext
        '
        Me.MaxDevContext.Enabled = False
        Me.MaxDevContext.Location = New System.Drawing.Point(832, 189)
        Me.MaxDevContext.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.MaxDevContext.Name = "MaxDevContext"
        Me.MaxDevContext.Size = New System.Drawing.Size(48, 20)
        Me.MaxDevContext.TabIndex = 59
        Me.MaxDevContext.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'MaxOpenContext
        '
        Me.MaxOpenContext.Enabled = False
        Me.MaxOpenContext.Location = New System.Drawing.Point(832, 292)
        Me.MaxOpenContext.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.MaxOpenContext.Name = "MaxOpenContext"
        Me.MaxOpenContext.Size = New System.Drawing.Size(48, 20)
        Me.MaxOpenContext.TabIndex = 60
        Me.MaxOpenContext.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Enabled = False
        Me.Label31.ForeColor = System.Drawing.Color.Maroon
        Me.Label31.Location = New System.Drawing.Point(799, 295)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(27, 13)
        Me.Label31.TabIndex = 62
        Me.Label31.Text = "Max"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Enabled = False
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(799, 191)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(27, 13)
        Me.Label30.TabIndex = 63
        Me.Label30.Text = "Max"
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.ForeColor = System.Drawing.Color.Olive
        Me.CheckBox16.Location = New System.Drawing.Point(462, 255)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(73, 17)
        Me.CheckBox16.TabIndex = 64
        Me.CheckBox16.Tag = "CANCEL"
        Me.CheckBox16.Text = "IO Cancel"
        Me.CheckBox16.UseVisualStyleBackColor = True
        Me.CheckBox16.Visible = False
        '
        'chkPowerIOCTLs
        '
        Me.chkPowerIOCTLs.AutoSize = True
        Me.chkPowerIOCTLs.Enabled = False
        Me.chkPowerIOCTLs.ForeColor = System.Drawing.Color.Maroon
        Me.chkPowerIOCTLs.Location = New System.Drawing.Point(8, 73)
        Me.chkPowerIOCTLs.Name = "chkPowerIOCTLs"
        Me.chkPowerIOCTLs.Size = New System.Drawing.Size(92, 17)
        Me.chkPowerIOCTLs.TabIndex = 66
        Me.chkPowerIOCTLs.Tag = "POWERIOCTLs"
        Me.chkPowerIOCTLs.Text = "PowerIOCTLs"
        Me.chkPowerIOCTLs.UseVisualStyleBackColor = True
        '
        'chkSharedMemory
        '
        Me.chkSharedMemory.AutoSize = True
        Me.chkSharedMemory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSharedMemory.ForeColor = System.Drawing.Color.Green
        Me.chkSharedMemory.Location = New System.Drawing.Point(755, 129)
        Me.chkSharedMemory.Name = "chkSharedMemory"
        Me.chkSharedMemory.Size = New System.Drawing.Size(109, 17)
        Me.chkSharedMemory.TabIndex = 67
        Me.chkSharedMemory.Tag = "SHAREDMEMORY"
        Me.chkSharedMemory.Text = "SharedMemory"
        Me.chkSharedMemory.UseVisualStyleBackColor = True
        '
        'KernelUserModeGroupBox
        '
        Me.KernelUserModeGroupBox.Controls.Add(Me.radUserMode)
        Me.KernelUserModeGroupBox.Controls.Add(Me.radKernel)
        Me.KernelUserModeGroupBox.Location = New System.Drawing.Point(599, 49)
        Me.KernelUserModeGroupBox.Name = "KernelUserModeGroupBox"
        Me.KernelUserModeGroupBox.Size = New System.Drawing.Size(99, 52)
        Me.KernelUserModeGroupBox.TabIndex = 68
        Me.KernelUserModeGroupBox.TabStop = False
        '
        'radUserMode
        '
        Me.radUserMode.AutoSize = True
        Me.radUserMode.Checked = True
        Me.radUserMode.Location = New System.Drawing.Point(7, 33)
        Me.radUserMode.Name = "radUserMode"
        Me.radUserMode.Size = New System.Drawing.Size(74, 17)
        Me.radUserMode.TabIndex = 1
        Me.radUserMode.TabStop = True
        Me.radUserMode.Tag = "USERMODE"
        Me.radUserMode.Text = "UserMode"
        Me.radUserMode.UseVisualStyleBackColor = True
        '
        'radKernel
        '
        Me.radKernel.AutoSize = True
        Me.radKernel.Location = New System.Drawing.Point(6, 10)
        Me.radKernel.Name = "radKernel"
        Me.radKernel.Size = New System.Drawing.Size(85, 17)
        Me.radKernel.TabIndex = 0
        Me.radKernel.Tag = "KERNELMODE"
        Me.radKernel.Text = "Kernel Mode"
        Me.radKernel.UseVisualStyleBackColor = True
        '
        'chkRETAILMSG
        '
        Me.chkRETAILMSG.AutoSize = True
        Me.chkRETAILMSG.Checked = True
        Me.chkRETAILMSG.ForeColor = System.Drawing.Color.Maroon
        Me.chkRETAILMSG.Location = New System.Drawing.Point(6, 13)
        Me.chkRETAILMSG.Name = "chkRETAILMSG"
        Me.chkRETAILMSG.Size = New System.Drawing.Size(87, 17)
        Me.chkRETAILMSG.TabIndex = 70
        Me.chkRETAILMSG.TabStop = True
        Me.chkRETAILMSG.Tag = "RETAILMSG(1"
        Me.chkRETAILMSG.Text = "RETAILMSG"
        Me.chkRETAILMSG.UseVisualStyleBackColor = True
        '
        'chkDEBUGMSG
        '
        Me.chkDEBUGMSG.AutoSize = True
        Me.chkDEBUGMSG.ForeColor = System.Drawing.Color.Maroon
        Me.chkDEBUGMSG.Location = New System.Drawing.Point(6, 32)
        Me.chkDEBUGMSG.Name = "chkDEBUGMSG"
        Me.chkDEBUGMSG.Size = New System.Drawing.Size(87, 17)
        Me.chkDEBUGMSG.TabIndex = 71
        Me.chkDEBUGMSG.Tag = "DEBUGMSG(1"
        Me.chkDEBUGMSG.Text = "DEBUGMSG"
        Me.chkDEBUGMSG.UseVisualStyleBackColor = True
        '
        'chkDEBUGMSGZONES
        '
        Me.chkDEBUGMSGZONES.AutoSize = True
        Me.chkDEBUGMSGZONES.ForeColor = System.Drawing.Color.Maroon
        Me.chkDEBUGMSGZONES.Location = New System.Drawing.Point(6, 51)
        Me.chkDEBUGMSGZONES.Name = "chkDEBUGMSGZONES"
        Me.chkDEBUGMSGZONES.Size = New System.Drawing.Size(124, 17)
        Me.chkDEBUGMSGZONES.TabIndex = 72
        Me.chkDEBUGMSGZONES.Tag = "DEBUGMSG(ZONE_"
        Me.chkDEBUGMSGZONES.Text = "DEBUGMSGZONES"
        Me.chkDEBUGMSGZONES.UseVisualStyleBackColor = True
        '
        'GroupBoxIOCTLS
        '
        Me.GroupBoxIOCTLS.Controls.Add(Me.chkPowerIOCTLsImplemented)
        Me.GroupBoxIOCTLS.Controls.Add(Me.chkPowerIOCTLs)
        Me.GroupBoxIOCTLS.Controls.Add(Me.chkNoIOCTLs)
        Me.GroupBoxIOCTLS.Controls.Add(Me.chkAdavncedIOCTLs)
        Me.GroupBoxIOCTLS.Controls.Add(Me.chkSimpleIOCTLs)
        Me.GroupBoxIOCTLS.Controls.Add(Me.ShapeContainer2)
        Me.GroupBoxIOCTLS.Location = New System.Drawing.Point(599, 205)
        Me.GroupBoxIOCTLS.Name = "GroupBoxIOCTLS"
        Me.GroupBoxIOCTLS.Size = New System.Drawing.Size(140, 114)
        Me.GroupBoxIOCTLS.TabIndex = 73
        Me.GroupBoxIOCTLS.TabStop = False
        '
        'chkPowerIOCTLsImplemented
        '
        Me.chkPowerIOCTLsImplemented.AutoSize = True
        Me.chkPowerIOCTLsImplemented.Enabled = False
        Me.chkPowerIOCTLsImplemented.ForeColor = System.Drawing.Color.Maroon
        Me.chkPowerIOCTLsImplemented.Location = New System.Drawing.Point(8, 92)
        Me.chkPowerIOCTLsImplemented.Name = "chkPowerIOCTLsImplemented"
        Me.chkPowerIOCTLsImplemented.Size = New System.Drawing.Size(119, 17)
        Me.chkPowerIOCTLsImplemented.TabIndex = 68
        Me.chkPowerIOCTLsImplemented.Tag = "IMPLEMENTED_POWER"
        Me.chkPowerIOCTLsImplemented.Text = "Power Implemented"
        Me.chkPowerIOCTLsImplemented.UseVisualStyleBackColor = True
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1, Me.LineShape4, Me.LineShape3})
        Me.ShapeContainer2.Size = New System.Drawing.Size(134, 95)
        Me.ShapeContainer2.TabIndex = 67
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape4
        '
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 23
        Me.LineShape4.X2 = 87
        Me.LineShape4.Y1 = -16
        Me.LineShape4.Y2 = -16
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 1
        Me.LineShape3.X2 = 96
        Me.LineShape3.Y1 = -13
        Me.LineShape3.Y2 = -13
        '
        'GroupBoxDriverMSGS
        '
        Me.GroupBoxDriverMSGS.Controls.Add(Me.chkDEBUGMSGZONES)
        Me.GroupBoxDriverMSGS.Controls.Add(Me.RadioButtonNoDriverMessages)
        Me.GroupBoxDriverMSGS.Controls.Add(Me.chkDEBUGMSG)
        Me.GroupBoxDriverMSGS.Controls.Add(Me.chkRETAILMSG)
        Me.GroupBoxDriverMSGS.Controls.Add(Me.chkWprintf)
        Me.GroupBoxDriverMSGS.Location = New System.Drawing.Point(599, 100)
        Me.GroupBoxDriverMSGS.Name = "GroupBoxDriverMSGS"
        Me.GroupBoxDriverMSGS.Size = New System.Drawing.Size(140, 106)
        Me.GroupBoxDriverMSGS.TabIndex = 74
        Me.GroupBoxDriverMSGS.TabStop = False
        '
        'RadioButtonNoDriverMessages
        '
        Me.RadioButtonNoDriverMessages.AutoSize = True
        Me.RadioButtonNoDriverMessages.ForeColor = System.Drawing.Color.Maroon
        Me.RadioButtonNoDriverMessages.Location = New System.Drawing.Point(6, 89)
        Me.RadioButtonNoDriverMessages.Name = "RadioButtonNoDriverMessages"
        Me.RadioButtonNoDriverMessages.Size = New System.Drawing.Size(90, 17)
        Me.RadioButtonNoDriverMessages.TabIndex = 73
        Me.RadioButtonNoDriverMessages.Tag = "NOMSGS"
        Me.RadioButtonNoDriverMessages.Text = "No Messages"
        Me.RadioButtonNoDriverMessages.UseVisualStyleBackColor = True
        '
        'chkWprintf
        '
        Me.chkWprintf.AutoSize = True
        Me.chkWprintf.ForeColor = System.Drawing.Color.Maroon
        Me.chkWprintf.Location = New System.Drawing.Point(6, 70)
        Me.chkWprintf.Name = "chkWprintf"
        Me.chkWprintf.Size = New System.Drawing.Size(56, 17)
        Me.chkWprintf.TabIndex = 74
        Me.chkWprintf.Tag = "wprintf"
        Me.chkWprintf.Text = "wprintf"
        Me.chkWprintf.UseVisualStyleBackColor = True
        '
        'chkRegistry
        '
        Me.chkRegistry.AutoSize = True
        Me.chkRegistry.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRegistry.Enabled = False
        Me.chkRegistry.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkRegistry.Location = New System.Drawing.Point(816, 212)
        Me.chkRegistry.Name = "chkRegistry"
        Me.chkRegistry.Size = New System.Drawing.Size(64, 17)
        Me.chkRegistry.TabIndex = 75
        Me.chkRegistry.Tag = "REGISTRY"
        Me.chkRegistry.Text = "Registry"
        Me.chkRegistry.UseVisualStyleBackColor = True
        '
        'chkDeviceContextBuffer
        '
        Me.chkDeviceContextBuffer.AutoSize = True
        Me.chkDeviceContextBuffer.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDeviceContextBuffer.Enabled = False
        Me.chkDeviceContextBuffer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkDeviceContextBuffer.Location = New System.Drawing.Point(750, 252)
        Me.chkDeviceContextBuffer.Name = "chkDeviceContextBuffer"
        Me.chkDeviceContextBuffer.Size = New System.Drawing.Size(130, 17)
        Me.chkDeviceContextBuffer.TabIndex = 76
        Me.chkDeviceContextBuffer.Tag = "DEVICE_CONTEXTBUFFER"
        Me.chkDeviceContextBuffer.Text = "Device Context Buffer"
        Me.chkDeviceContextBuffer.UseVisualStyleBackColor = True
        '
        'chkShared_MemoryBuffer
        '
        Me.chkShared_MemoryBuffer.AutoSize = True
        Me.chkShared_MemoryBuffer.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShared_MemoryBuffer.Enabled = False
        Me.chkShared_MemoryBuffer.ForeColor = System.Drawing.Color.Green
        Me.chkShared_MemoryBuffer.Location = New System.Drawing.Point(749, 149)
        Me.chkShared_MemoryBuffer.Name = "chkShared_MemoryBuffer"
        Me.chkShared_MemoryBuffer.Size = New System.Drawing.Size(131, 17)
        Me.chkShared_MemoryBuffer.TabIndex = 77
        Me.chkShared_MemoryBuffer.Tag = "SHARED_MEMORYBUFFER"
        Me.chkShared_MemoryBuffer.Text = "Shared Memory Buffer"
        Me.chkShared_MemoryBuffer.UseVisualStyleBackColor = True
        '
        'chkOpenContextBuffer
        '
        Me.chkOpenContextBuffer.AutoSize = True
        Me.chkOpenContextBuffer.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOpenContextBuffer.Enabled = False
        Me.chkOpenContextBuffer.ForeColor = System.Drawing.Color.Maroon
        Me.chkOpenContextBuffer.Location = New System.Drawing.Point(755, 314)
        Me.chkOpenContextBuffer.Name = "chkOpenContextBuffer"
        Me.chkOpenContextBuffer.Size = New System.Drawing.Size(122, 17)
        Me.chkOpenContextBuffer.TabIndex = 78
        Me.chkOpenContextBuffer.Tag = "Open_ContextBuffer"
        Me.chkOpenContextBuffer.Text = "Open Context Buffer"
        Me.chkOpenContextBuffer.UseVisualStyleBackColor = True
        '
        'chkNotOpenContext
        '
        Me.chkNotOpenContext.AutoSize = True
        Me.chkNotOpenContext.Location = New System.Drawing.Point(314, 263)
        Me.chkNotOpenContext.Name = "chkNotOpenContext"
        Me.chkNotOpenContext.Size = New System.Drawing.Size(111, 17)
        Me.chkNotOpenContext.TabIndex = 79
        Me.chkNotOpenContext.Tag = "NOT_OPENCONTEXT"
        Me.chkNotOpenContext.Text = "Not Open Context"
        Me.chkNotOpenContext.UseVisualStyleBackColor = True
        Me.chkNotOpenContext.Visible = False
        '
        'GroupBoxAppMSGS
        '
        Me.GroupBoxAppMSGS.Controls.Add(Me.chkAppwprintf)
        Me.GroupBoxAppMSGS.Controls.Add(Me.chkStd_AfxApps)
        Me.GroupBoxAppMSGS.Controls.Add(Me.RadioButton4)
        Me.GroupBoxAppMSGS.Controls.Add(Me.chkAPPRETAILMSG)
        Me.GroupBoxAppMSGS.Controls.Add(Me.chkAPPDEBUGMSG)
        Me.GroupBoxAppMSGS.Location = New System.Drawing.Point(12, 235)
        Me.GroupBoxAppMSGS.Name = "GroupBoxAppMSGS"
        Me.GroupBoxAppMSGS.Size = New System.Drawing.Size(180, 101)
        Me.GroupBoxAppMSGS.TabIndex = 80
        Me.GroupBoxAppMSGS.TabStop = False
        '
        'chkAppwprintf
        '
        Me.chkAppwprintf.AutoSize = True
        Me.chkAppwprintf.Location = New System.Drawing.Point(6, 50)
        Me.chkAppwprintf.Name = "chkAppwprintf"
        Me.chkAppwprintf.Size = New System.Drawing.Size(56, 17)
        Me.chkAppwprintf.TabIndex = 77
        Me.chkAppwprintf.Tag = "wprintf"
        Me.chkAppwprintf.Text = "wprintf"
        Me.chkAppwprintf.UseVisualStyleBackColor = True
        '
        'chkStd_AfxApps
        '
        Me.chkStd_AfxApps.AutoSize = True
        Me.chkStd_AfxApps.Checked = True
        Me.chkStd_AfxApps.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStd_AfxApps.Location = New System.Drawing.Point(6, 84)
        Me.chkStd_AfxApps.Name = "chkStd_AfxApps"
        Me.chkStd_AfxApps.Size = New System.Drawing.Size(165, 17)
        Me.chkStd_AfxApps.TabIndex = 81
        Me.chkStd_AfxApps.Tag = "STD_AFXAPPS"
        Me.chkStd_AfxApps.Text = "StdAfx (Precompiled headers)"
        Me.chkStd_AfxApps.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(6, 67)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton4.TabIndex = 76
        Me.RadioButton4.Tag = "NOMSGS"
        Me.RadioButton4.Text = "No Messages"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'chkAPPRETAILMSG
        '
        Me.chkAPPRETAILMSG.AutoSize = True
        Me.chkAPPRETAILMSG.Checked = True
        Me.chkAPPRETAILMSG.Location = New System.Drawing.Point(6, 16)
        Me.chkAPPRETAILMSG.Name = "chkAPPRETAILMSG"
        Me.chkAPPRETAILMSG.Size = New System.Drawing.Size(87, 17)
        Me.chkAPPRETAILMSG.TabIndex = 74
        Me.chkAPPRETAILMSG.TabStop = True
        Me.chkAPPRETAILMSG.Tag = "RETAILMSG(1"
        Me.chkAPPRETAILMSG.Text = "RETAILMSG"
        Me.chkAPPRETAILMSG.UseVisualStyleBackColor = True
        '
        'chkAPPDEBUGMSG
        '
        Me.chkAPPDEBUGMSG.AutoSize = True
        Me.chkAPPDEBUGMSG.Location = New System.Drawing.Point(6, 33)
        Me.chkAPPDEBUGMSG.Name = "chkAPPDEBUGMSG"
        Me.chkAPPDEBUGMSG.Size = New System.Drawing.Size(87, 17)
        Me.chkAPPDEBUGMSG.TabIndex = 75
        Me.chkAPPDEBUGMSG.Tag = "DEBUGMSG(1"
        Me.chkAPPDEBUGMSG.Text = "DEBUGMSG"
        Me.chkAPPDEBUGMSG.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Blue
        Me.Label33.Location = New System.Drawing.Point(15, 224)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(96, 16)
        Me.Label33.TabIndex = 81
        Me.Label33.Text = "App Options"
        '
        'chkRegistryImplemented
        '
        Me.chkRegistryImplemented.AutoSize = True
        Me.chkRegistryImplemented.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRegistryImplemented.Enabled = False
        Me.chkRegistryImplemented.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkRegistryImplemented.Location = New System.Drawing.Point(753, 232)
        Me.chkRegistryImplemented.Name = "chkRegistryImplemented"
        Me.chkRegistryImplemented.Size = New System.Drawing.Size(127, 17)
        Me.chkRegistryImplemented.TabIndex = 82
        Me.chkRegistryImplemented.Tag = "IMPLEMENT_REGISTRY"
        Me.chkRegistryImplemented.Text = "Registry Implemented"
        Me.chkRegistryImplemented.UseVisualStyleBackColor = True
        '
        'chkLoadAtStartUp
        '
        Me.chkLoadAtStartUp.AutoSize = True
        Me.chkLoadAtStartUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLoadAtStartUp.ForeColor = System.Drawing.Color.Green
        Me.chkLoadAtStartUp.Location = New System.Drawing.Point(462, 49)
        Me.chkLoadAtStartUp.Name = "chkLoadAtStartUp"
        Me.chkLoadAtStartUp.Size = New System.Drawing.Size(112, 17)
        Me.chkLoadAtStartUp.TabIndex = 83
        Me.chkLoadAtStartUp.Tag = ""
        Me.chkLoadAtStartUp.Text = "Load at startup"
        Me.chkLoadAtStartUp.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(317, 297)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(108, 17)
        Me.CheckBox14.TabIndex = 84
        Me.CheckBox14.Tag = "NOT_STD_AFX"
        Me.CheckBox14.Text = "Not StdAfx Driver"
        Me.CheckBox14.UseVisualStyleBackColor = True
        Me.CheckBox14.Visible = False
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(317, 319)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(104, 17)
        Me.CheckBox15.TabIndex = 85
        Me.CheckBox15.Tag = "NOT_STD_AFX_APPS"
        Me.CheckBox15.Text = "Not StdAfx Apps"
        Me.CheckBox15.UseVisualStyleBackColor = True
        Me.CheckBox15.Visible = False
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Checked = True
        Me.CheckBox17.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox17.Enabled = False
        Me.CheckBox17.ForeColor = System.Drawing.Color.Maroon
        Me.CheckBox17.Location = New System.Drawing.Point(293, 241)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(139, 17)
        Me.CheckBox17.TabIndex = 86
        Me.CheckBox17.Tag = "NOT_IMPLEMENTED_POWER"
        Me.CheckBox17.Text = "Not Power Implemented"
        Me.CheckBox17.UseVisualStyleBackColor = True
        Me.CheckBox17.Visible = False
        '
        'chkStandard
        '
        Me.chkStandard.AutoSize = True
        Me.chkStandard.Location = New System.Drawing.Point(198, 224)
        Me.chkStandard.Name = "chkStandard"
        Me.chkStandard.Size = New System.Drawing.Size(69, 17)
        Me.chkStandard.TabIndex = 87
        Me.chkStandard.Tag = "STANDARD"
        Me.chkStandard.Text = "Standard"
        Me.chkStandard.UseVisualStyleBackColor = True
        Me.chkStandard.Visible = False
        '
        'chkProfesional
        '
        Me.chkProfesional.AutoSize = True
        Me.chkProfesional.Checked = True
        Me.chkProfesional.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkProfesional.Location = New System.Drawing.Point(198, 237)
        Me.chkProfesional.Name = "chkProfesional"
        Me.chkProfesional.Size = New System.Drawing.Size(83, 17)
        Me.chkProfesional.TabIndex = 88
        Me.chkProfesional.Tag = "PROFESSIONAL"
        Me.chkProfesional.Text = "Professional"
        Me.chkProfesional.UseVisualStyleBackColor = True
        Me.chkProfesional.Visible = False
        '
        'chkNoBuffer
        '
        Me.chkNoBuffer.AutoSize = True
        Me.chkNoBuffer.Checked = True
        Me.chkNoBuffer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNoBuffer.Location = New System.Drawing.Point(310, 223)
        Me.chkNoBuffer.Name = "chkNoBuffer"
        Me.chkNoBuffer.Size = New System.Drawing.Size(116, 17)
        Me.chkNoBuffer.TabIndex = 89
        Me.chkNoBuffer.Tag = "NOBUFFER"
        Me.chkNoBuffer.Text = "No Buffer Selected"
        Me.chkNoBuffer.UseVisualStyleBackColor = True
        Me.chkNoBuffer.Visible = False
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Yellow
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Green
        Me.Label13.Location = New System.Drawing.Point(809, 109)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(71, 13)
        Me.Label13.TabIndex = 90
        Me.Label13.Text = "Obritra"
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(222, 224)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 16)
        Me.Label12.TabIndex = 91
        Me.Label12.Text = "OS Version"
        '
        'frmCEDriverWiz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(891, 663)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.chkLoadAtStartUp)
        Me.Controls.Add(Me.chkRegistryImplemented)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.KernelUserModeGroupBox)
        Me.Controls.Add(Me.GroupBoxIOCTLS)
        Me.Controls.Add(Me.chkStdAfx)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.GroupBoxAppMSGS)
        Me.Controls.Add(Me.chkOpenContextBuffer)
        Me.Controls.Add(Me.chkShared_MemoryBuffer)
        Me.Controls.Add(Me.chkDeviceContextBuffer)
        Me.Controls.Add(Me.chkRegistry)
        Me.Controls.Add(Me.GroupBoxDriverMSGS)
        Me.Controls.Add(Me.chkSharedMemory)
        Me.Controls.Add(Me.CheckBox16)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.MaxOpenContext)
        Me.Controls.Add(Me.MaxDevContext)
        Me.Controls.Add(Me.chkOpenContext)
        Me.Controls.Add(Me.chkDeviceContext)
        Me.Controls.Add(Me.CheckBox13)
        Me.Controls.Add(Me.CheckBox12)
        Me.Controls.Add(Me.CheckBox11)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CheckBox10)
        Me.Controls.Add(Me.CheckBox9)
        Me.Controls.Add(Me.CheckBox8)
        Me.Controls.Add(Me.CheckBox7)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.txtVendor)
        Me.Controls.Add(Me.grpCEVersioon)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.txtProject)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.txtStreamPrefix)
        Me.Controls.Add(Me.txtLocation)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtStreamName)
        Me.Controls.Add(Me.chkNoBuffer)
        Me.Controls.Add(Me.chkProfesional)
        Me.Controls.Add(Me.chkStandard)
        Me.Controls.Add(Me.CheckBox17)
        Me.Controls.Add(Me.CheckBox15)
        Me.Controls.Add(Me.CheckBox14)
        Me.Controls.Add(Me.chkNotOpenContext)
        Me.Controls.Add(Me.cmdAutoLaunch)
        Me.Controls.Add(Me.cmdFileWiz)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCEDriverWiz"
        Me.Text = "CEDriverWiz Professional Version 2.0"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCEVersioon.ResumeLayout(False)
        Me.grpCEVersioon.PerformLayout()
        CType(Me.MaxDevContext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaxOpenContext, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KernelUserModeGroupBox.ResumeLayout(False)
        Me.KernelUserModeGroupBox.PerformLayout()
        Me.GroupBoxIOCTLS.ResumeLayout(False)
        Me.GroupBoxIOCTLS.PerformLayout()
        Me.GroupBoxDriverMSGS.ResumeLayout(False)
        Me.GroupBoxDriverMSGS.PerformLayout()
        Me.GroupBoxAppMSGS.ResumeLayout(False)
        Me.GroupBoxAppMSGS.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
