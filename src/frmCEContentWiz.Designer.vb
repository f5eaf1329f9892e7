Partial Class frmCEContentWiz
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCEContentWiz))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.filesGridView = New System.Windows.Forms.DataGridView()
        Me.DummyControl = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoveUPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoveDownToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtProjName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SSaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveWorkspaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewWorkspaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveHighlightedToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopIgnoringGridDataErrorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IgnoreGridDataErrorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetContentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModulesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocumentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MediaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FromFlatReleaseDirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistryEntriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MetaDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NameToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DescriptionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VendorToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenerateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlaceDevelopmentComponentInCatalogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PublishComponentTo3rdPartyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetFoldersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OSVersionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebAddressToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CEDriverWizWebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CEDriverWizTemplatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JallabexcomWebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CabFileInstallerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NocabFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgramFilesProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsShortcutsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToShortcutLocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ShortCutStartup = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ShortcutStartMenu = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ShortcutProgramFiles = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ShortcutMyDocuments = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ShortcutWindows = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ShortcutProject = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ShortcutFolder = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.MinShellAddApp = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.MinShellAddShortcut = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colFile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UseOriginal = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colBib = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLocation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.K = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Q = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Z = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.S = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.H = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.C = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.U = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.R = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.D = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.N = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.X = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Flags = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Path = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.filesGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 297)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1078, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'filesGridView
        '
        Me.filesGridView.AllowUserToAddRows = False
        Me.filesGridView.AllowUserToResizeRows = False
        Me.filesGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.filesGridView.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        Me.filesGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.filesGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ShortCutStartup, Me.ShortcutStartMenu, Me.ShortcutProgramFiles, Me.ShortcutMyDocuments, Me.ShortcutWindows, Me.ShortcutProject, Me.ShortcutFolder, Me.MinShellAddApp, Me.MinShellAddShortcut, Me.colFile, Me.UseOriginal, Me.colBib, Me.Type, Me.colLocation, Me.K, Me.Q, Me.Z, Me.S, Me.H, Me.C, Me.U, Me.R, Me.D, Me.N, Me.X, Me.Flags, Me.Path})
        Me.filesGridView.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.filesGridView.Location = New System.Drawing.Point(0, 27)
        Me.filesGridView.MultiSelect = False
        Me.filesGridView.Name = "filesGridView"
        Me.filesGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.filesGridView.Size = New System.Drawing.Size(1078, 270)
        Me.filesGridView.TabIndex = 7
        '
        'DummyControl
        '
        Me.DummyControl.Location = New System.Drawing.Point(195, 115)
        Me.DummyControl.Name = "DummyControl"
        Me.DummyControl.Size = New System.Drawing.Size(79, 20)
        Me.DummyControl.TabIndex = 8
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(0, 57)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(1078, 220)
        Me.TextBox1.TabIndex = 9
        Me.TextBox1.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDelete, Me.MoveUPToolStripMenuItem, Me.MoveDownToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(139, 70)
        '
        'mnuDelete
        '
        Me.mnuDelete.Name = "mnuDelete"
        Me.mnuDelete.Size = New System.Drawing.Size(138, 22)
        Me.mnuDelete.Text = "&Delete"
        Me.mnuDelete.ToolTipText = "Delete this entry"
        '
        'MoveUPToolStripMenuItem
        '
        Me.MoveUPToolStripMenuItem.Name = "MoveUPToolStripMenuItem"
        Me.MoveUPToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.MoveUPToolStripMenuItem.Text = "Move &Up"
        '
        'MoveDownToolStripMenuItem
        '
        Me.MoveDownToolStripMenuItem.Name = "MoveDownToolStripMenuItem"
        Me.MoveDownToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.MoveDownToolStripMenuItem.Text = "Move Do&wn"
        '
        'txtProjName
        '
        Me.ErrorProvider1.SetError(Me.txtProjName, "Enter valid project name")
        Me.txtProjName.Location = New System.Drawing.Point(718, 2)
        Me.txtProjName.Name = "txtProjName"
        Me.txtProjName.Size = New System.Drawing.Size(162, 20)
        Me.txtProjName.TabIndex = 10
        Me.txtProjName.Text = "MyProject"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(625, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Project Name:"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Enabled = False
        Me.RadioButton1.Location = New System.Drawing.Point(771, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton1.TabIndex = 12
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "SubProjectDir"
        Me.RadioButton1.UseVisualStyleBackColor = True
        Me.RadioButton1.Visible = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Enabled = False
        Me.RadioButton2.Location = New System.Drawing.Point(909, 3)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(77, 17)
        Me.RadioButton2.TabIndex = 13
        Me.RadioButton2.Text = "3rdPartyDir"
        Me.RadioButton2.UseVisualStyleBackColor = True
        Me.RadioButton2.Visible = False
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadToolStripMenuItem, Me.SSaveToolStripMenuItem, Me.SaveWorkspaceToolStripMenuItem, Me.NewWorkspaceToolStripMenuItem, Me.CancelToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'LoadToolStripMenuItem
        '
        Me.LoadToolStripMenuItem.Name = "LoadToolStripMenuItem"
        Me.LoadToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.LoadToolStripMenuItem.Text = "&Open Workspace"
        '
        'SSaveToolStripMenuItem
        '
        Me.SSaveToolStripMenuItem.Name = "SSaveToolStripMenuItem"
        Me.SSaveToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.SSaveToolStripMenuItem.Text = "&Save Workspace"
        '
        'SaveWorkspaceToolStripMenuItem
        '
        Me.SaveWorkspaceToolStripMenuItem.Enabled = False
        Me.SaveWorkspaceToolStripMenuItem.Name = "SaveWorkspaceToolStripMenuItem"
        Me.SaveWorkspaceToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.SaveWorkspaceToolStripMenuItem.Text = "&Save Workspace"
        Me.SaveWorkspaceToolStripMenuItem.ToolTipText = "Project name is invalid"
        Me.SaveWorkspaceToolStripMenuItem.Visible = False
        '
        'NewWorkspaceToolStripMenuItem
        '
        Me.NewWorkspaceToolStripMenuItem.Name = "NewWorkspaceToolStripMenuItem"
        Me.NewWorkspaceToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.NewWorkspaceToolStripMenuItem.Text = "&New Workspace"
        '
        'CancelToolStripMenuItem
        '
        Me.CancelToolStripMenuItem.Name = "CancelToolStripMenuItem"
        Me.CancelToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CancelToolStripMenuItem.Text = "C&ancel"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearToolStripMenuItem, Me.RemoveHighlightedToolStripMenuItem1, Me.ConfigToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(39, 20)
        Me.ToolStripMenuItem1.Text = "&Edit"
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.ClearToolStripMenuItem.Text = "&Clear All"
        '
        'RemoveHighlightedToolStripMenuItem1
        '
        Me.RemoveHighlightedToolStripMenuItem1.Name = "RemoveHighlightedToolStripMenuItem1"
        Me.RemoveHighlightedToolStripMenuItem1.Size = New System.Drawing.Size(183, 22)
        Me.RemoveHighlightedToolStripMenuItem1.Text = "&Remove Highlighted"
        '
        'ConfigToolStripMenuItem
        '
        Me.ConfigToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StopIgnoringGridDataErrorsToolStripMenuItem, Me.IgnoreGridDataErrorsToolStripMenuItem})
        Me.ConfigToolStripMenuItem.Name = "ConfigToolStripMenuItem"
        Me.ConfigToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.ConfigToolStripMenuItem.Text = "Con&fig"
        '
        'StopIgnoringGridDataErrorsToolStripMenuItem
        '
        Me.StopIgnoringGridDataErrorsToolStripMenuItem.Name = "StopIgnoringGridDataErrorsToolStripMenuItem"
        Me.StopIgnoringGridDataErrorsToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.StopIgnoringGridDataErrorsToolStripMenuItem.Text = "&Stop Ignoring Grid Data Errors"
        Me.StopIgnoringGridDataErrorsToolStripMenuItem.Visible = False
        '
        'IgnoreGridDataErrorsToolStripMenuItem
        '
        Me.IgnoreGridDataErrorsToolStripMenuItem.Name = "IgnoreGridDataErrorsToolStripMenuItem"
        Me.IgnoreGridDataErrorsToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.IgnoreGridDataErrorsToolStripMenuItem.Text = "&Ignore Grid Data Errors"
        '
        'GetContentToolStripMenuItem
        '
        Me.GetContentToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModulesToolStripMenuItem, Me.ImagesToolStripMenuItem, Me.DocumentsToolStripMenuItem, Me.MediaToolStripMenuItem, Me.OtherToolStripMenuItem, Me.FromFlatReleaseDirToolStripMenuItem, Me.RegistryEntriesToolStripMenuItem})
        Me.GetContentToolStripMenuItem.Name = "GetContentToolStripMenuItem"
        Me.GetContentToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.GetContentToolStripMenuItem.Text = "&Get Content"
        '
        'ModulesToolStripMenuItem
        '
        Me.ModulesToolStripMenuItem.Name = "ModulesToolStripMenuItem"
        Me.ModulesToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.ModulesToolStripMenuItem.Text = "&Modules"
        '
        'ImagesToolStripMenuItem
        '
        Me.ImagesToolStripMenuItem.Name = "ImagesToolStripMenuItem"
        Me.ImagesToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.ImagesToolStripMenuItem.Text = "&Images"
        '
        'DocumentsToolStripMenuItem
        '
        Me.DocumentsToolStripMenuItem.Name = "DocumentsToolStripMenuItem"
        Me.DocumentsToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.DocumentsToolStripMenuItem.Text = "&Documents"
        '
        'MediaToolStripMenuItem
        '
        Me.MediaToolStripMenuItem.Name = "MediaToolStripMenuItem"
        Me.MediaToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.MediaToolStripMenuItem.Text = "M&edia"
        '
        'OtherToolStripMenuItem
        '
        Me.OtherToolStripMenuItem.Name = "OtherToolStripMenuItem"
        Me.OtherToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.OtherToolStripMenuItem.Text = "&Other"
        '
        'FromFlatReleaseDirToolStripMenuItem
        '
        Me.FromFlatReleaseDirToolStripMenuItem.Name = "FromFlatReleaseDirToolStripMenuItem"
        Me.FromFlatReleaseDirToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.FromFlatReleaseDirToolStripMenuItem.Text = "From &FlatRelease Dir"
        '
        'RegistryEntriesToolStripMenuItem
        '
        Me.RegistryEntriesToolStripMenuItem.Name = "RegistryEntriesToolStripMenuItem"
        Me.RegistryEntriesToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.RegistryEntriesToolStripMenuItem.Text = "&Registry Entries"
        '
        'ProjectToolStripMenuItem
        '
        Me.ProjectToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MetaDataToolStripMenuItem, Me.ToolStripMenuItem3, Me.GenerateToolStripMenuItem, Me.PlaceDevelopmentComponentInCatalogToolStripMenuItem, Me.PublishComponentTo3rdPartyToolStripMenuItem, Me.GetFoldersToolStripMenuItem, Me.OSVersionToolStripMenuItem1})
        Me.ProjectToolStripMenuItem.Name = "ProjectToolStripMenuItem"
        Me.ProjectToolStripMenuItem.Size = New System.Drawing.Size(173, 20)
        Me.ProjectToolStripMenuItem.Text = "Generate Component &Project"
        '
        'MetaDataToolStripMenuItem
        '
        Me.MetaDataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NameToolStripMenuItem1, Me.DescriptionToolStripMenuItem1, Me.CommentToolStripMenuItem, Me.VendorToolStripMenuItem1})
        Me.MetaDataToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.MetaDataToolStripMenuItem.Name = "MetaDataToolStripMenuItem"
        Me.MetaDataToolStripMenuItem.Size = New System.Drawing.Size(324, 22)
        Me.MetaDataToolStripMenuItem.Text = "Component &Details"
        '
        'NameToolStripMenuItem1
        '
        Me.NameToolStripMenuItem1.Name = "NameToolStripMenuItem1"
        Me.NameToolStripMenuItem1.Size = New System.Drawing.Size(150, 22)
        Me.NameToolStripMenuItem1.Text = "Project &Name"
        '
        'DescriptionToolStripMenuItem1
        '
        Me.DescriptionToolStripMenuItem1.Name = "DescriptionToolStripMenuItem1"
        Me.DescriptionToolStripMenuItem1.Size = New System.Drawing.Size(150, 22)
        Me.DescriptionToolStripMenuItem1.Text = "&Description"
        '
        'CommentToolStripMenuItem
        '
        Me.CommentToolStripMenuItem.Name = "CommentToolStripMenuItem"
        Me.CommentToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.CommentToolStripMenuItem.Text = "&Comment"
        '
        'VendorToolStripMenuItem1
        '
        Me.VendorToolStripMenuItem1.Name = "VendorToolStripMenuItem1"
        Me.VendorToolStripMenuItem1.Size = New System.Drawing.Size(150, 22)
        Me.VendorToolStripMenuItem1.Text = "&Vendor"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Enabled = False
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(324, 22)
        Me.ToolStripMenuItem3.Text = "-----------------------"
        '
        'GenerateToolStripMenuItem
        '
        Me.GenerateToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GenerateToolStripMenuItem.Name = "GenerateToolStripMenuItem"
        Me.GenerateToolStripMenuItem.Size = New System.Drawing.Size(324, 22)
        Me.GenerateToolStripMenuItem.Text = "&Generate Development Component"
        Me.GenerateToolStripMenuItem.ToolTipText = "Generates the component as a subproject of the OS."
        '
        'PlaceDevelopmentComponentInCatalogToolStripMenuItem
        '
        Me.PlaceDevelopmentComponentInCatalogToolStripMenuItem.Enabled = False
        Me.PlaceDevelopmentComponentInCatalogToolStripMenuItem.Name = "PlaceDevelopmentComponentInCatalogToolStripMenuItem"
        Me.PlaceDevelopmentComponentInCatalogToolStripMenuItem.Size = New System.Drawing.Size(324, 22)
        Me.PlaceDevelopmentComponentInCatalogToolStripMenuItem.Text = "Reference Development Component in Catalog"
        Me.PlaceDevelopmentComponentInCatalogToolStripMenuItem.ToolTipText = "If generated as a subproject can make available on the catalog."
        '
        'PublishComponentTo3rdPartyToolStripMenuItem
        '
        Me.PublishComponentTo3rdPartyToolStripMenuItem.Name = "PublishComponentTo3rdPartyToolStripMenuItem"
        Me.PublishComponentTo3rdPartyToolStripMenuItem.Size = New System.Drawing.Size(324, 22)
        Me.PublishComponentTo3rdPartyToolStripMenuItem.Text = "Publish Component to 3rd Party (and catalog)"
        Me.PublishComponentTo3rdPartyToolStripMenuItem.ToolTipText = "Generates the component project under the 3rdParty directory and therefore is in " & _
            "catalog after a refresh of the catalog."
        '
        'GetFoldersToolStripMenuItem
        '
        Me.GetFoldersToolStripMenuItem.Enabled = False
        Me.GetFoldersToolStripMenuItem.Name = "GetFoldersToolStripMenuItem"
        Me.GetFoldersToolStripMenuItem.Size = New System.Drawing.Size(324, 22)
        Me.GetFoldersToolStripMenuItem.Text = "Get &Folders"
        Me.GetFoldersToolStripMenuItem.Visible = False
        '
        'OSVersionToolStripMenuItem1
        '
        Me.OSVersionToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6})
        Me.OSVersionToolStripMenuItem1.Name = "OSVersionToolStripMenuItem1"
        Me.OSVersionToolStripMenuItem1.Size = New System.Drawing.Size(324, 22)
        Me.OSVersionToolStripMenuItem1.Text = "OS &Version"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(95, 22)
        Me.ToolStripMenuItem4.Text = "&7.00"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(95, 22)
        Me.ToolStripMenuItem5.Text = "&8.00"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(95, 22)
        Me.ToolStripMenuItem6.Text = "&6.00"
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WebAddressToClipboardToolStripMenuItem, Me.CEDriverWizWebToolStripMenuItem, Me.CEDriverWizTemplatesToolStripMenuItem, Me.JallabexcomWebToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(44, 20)
        Me.AboutToolStripMenuItem1.Text = "&Help"
        '
        'WebAddressToClipboardToolStripMenuItem
        '
        Me.WebAddressToClipboardToolStripMenuItem.Name = "WebAddressToClipboardToolStripMenuItem"
        Me.WebAddressToClipboardToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.WebAddressToClipboardToolStripMenuItem.Text = "CE&ComponentWiz Web"
        '
        'CEDriverWizWebToolStripMenuItem
        '
        Me.CEDriverWizWebToolStripMenuItem.Name = "CEDriverWizWebToolStripMenuItem"
        Me.CEDriverWizWebToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.CEDriverWizWebToolStripMenuItem.Text = "CE&DriverWiz Web"
        '
        'CEDriverWizTemplatesToolStripMenuItem
        '
        Me.CEDriverWizTemplatesToolStripMenuItem.Name = "CEDriverWizTemplatesToolStripMenuItem"
        Me.CEDriverWizTemplatesToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.CEDriverWizTemplatesToolStripMenuItem.Text = "CEDriverWiz&Templates"
        '
        'JallabexcomWebToolStripMenuItem
        '
        Me.JallabexcomWebToolStripMenuItem.Name = "JallabexcomWebToolStripMenuItem"
        Me.JallabexcomWebToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.JallabexcomWebToolStripMenuItem.Text = "&Jallabex.com Web"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolStripMenuItem1, Me.GetContentToolStripMenuItem, Me.CabFileInstallerToolStripMenuItem, Me.ProjectToolStripMenuItem, Me.AboutToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1078, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'CabFileInstallerToolStripMenuItem
        '
        Me.CabFileInstallerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NocabFileToolStripMenuItem, Me.ProgramFilesProjectToolStripMenuItem, Me.WindowsShortcutsToolStripMenuItem, Me.CopyToShortcutLocationToolStripMenuItem})
        Me.CabFileInstallerToolStripMenuItem.Name = "CabFileInstallerToolStripMenuItem"
        Me.CabFileInstallerToolStripMenuItem.Size = New System.Drawing.Size(170, 20)
        Me.CabFileInstallerToolStripMenuItem.Text = "&CabFile: File Install Locations"
        '
        'NocabFileToolStripMenuItem
        '
        Me.NocabFileToolStripMenuItem.Name = "NocabFileToolStripMenuItem"
        Me.NocabFileToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.NocabFileToolStripMenuItem.Text = "&No CabFile"
        Me.NocabFileToolStripMenuItem.ToolTipText = "No .inf file and no build of .cab file"
        '
        'ProgramFilesProjectToolStripMenuItem
        '
        Me.ProgramFilesProjectToolStripMenuItem.Name = "ProgramFilesProjectToolStripMenuItem"
        Me.ProgramFilesProjectToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.ProgramFilesProjectToolStripMenuItem.Text = "\&Program Files\<Vendor>\<Project>"
        Me.ProgramFilesProjectToolStripMenuItem.ToolTipText = "Place all files in \Program Files\<Project> folder"
        '
        'WindowsShortcutsToolStripMenuItem
        '
        Me.WindowsShortcutsToolStripMenuItem.Name = "WindowsShortcutsToolStripMenuItem"
        Me.WindowsShortcutsToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.WindowsShortcutsToolStripMenuItem.Text = "&Windows  + Shortcuts"
        Me.WindowsShortcutsToolStripMenuItem.ToolTipText = "Place all files in \Windows and place shortcuts as specified"
        '
        'CopyToShortcutLocationToolStripMenuItem
        '
        Me.CopyToShortcutLocationToolStripMenuItem.Name = "CopyToShortcutLocationToolStripMenuItem"
        Me.CopyToShortcutLocationToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.CopyToShortcutLocationToolStripMenuItem.Text = "&Copy files to Shortcut Folders"
        Me.CopyToShortcutLocationToolStripMenuItem.ToolTipText = "Place file in folder specified by shortcut selection. No shortcuts."
        '
        'ShortCutStartup
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle1.NullValue = False
        Me.ShortCutStartup.DefaultCellStyle = DataGridViewCellStyle1
        Me.ShortCutStartup.HeaderText = "SU"
        Me.ShortCutStartup.MinimumWidth = 30
        Me.ShortCutStartup.Name = "ShortCutStartup"
        Me.ShortCutStartup.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ShortCutStartup.ToolTipText = "Shortcut:  Startup"
        Me.ShortCutStartup.Visible = False
        Me.ShortCutStartup.Width = 30
        '
        'ShortcutStartMenu
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle2.NullValue = False
        Me.ShortcutStartMenu.DefaultCellStyle = DataGridViewCellStyle2
        Me.ShortcutStartMenu.HeaderText = "SM"
        Me.ShortcutStartMenu.MinimumWidth = 30
        Me.ShortcutStartMenu.Name = "ShortcutStartMenu"
        Me.ShortcutStartMenu.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ShortcutStartMenu.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ShortcutStartMenu.ToolTipText = "Shortcut: Start Menu"
        Me.ShortcutStartMenu.Visible = False
        Me.ShortcutStartMenu.Width = 30
        '
        'ShortcutProgramFiles
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle3.NullValue = False
        Me.ShortcutProgramFiles.DefaultCellStyle = DataGridViewCellStyle3
        Me.ShortcutProgramFiles.HeaderText = "PF"
        Me.ShortcutProgramFiles.MinimumWidth = 30
        Me.ShortcutProgramFiles.Name = "ShortcutProgramFiles"
        Me.ShortcutProgramFiles.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ShortcutProgramFiles.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ShortcutProgramFiles.ToolTipText = "Shortcut: \Program Files"
        Me.ShortcutProgramFiles.Visible = False
        Me.ShortcutProgramFiles.Width = 30
        '
        'ShortcutMyDocuments
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle4.NullValue = False
        Me.ShortcutMyDocuments.DefaultCellStyle = DataGridViewCellStyle4
        Me.ShortcutMyDocuments.HeaderText = "MD"
        Me.ShortcutMyDocuments.MinimumWidth = 30
        Me.ShortcutMyDocuments.Name = "ShortcutMyDocuments"
        Me.ShortcutMyDocuments.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ShortcutMyDocuments.ToolTipText = "\My Documents"
        Me.ShortcutMyDocuments.Visible = False
        Me.ShortcutMyDocuments.Width = 30
        '
        'ShortcutWindows
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle5.NullValue = False
        Me.ShortcutWindows.DefaultCellStyle = DataGridViewCellStyle5
        Me.ShortcutWindows.HeaderText = "Dt"
        Me.ShortcutWindows.MinimumWidth = 30
        Me.ShortcutWindows.Name = "ShortcutWindows"
        Me.ShortcutWindows.ToolTipText = "Shortcut: Desktop"
        Me.ShortcutWindows.Visible = False
        Me.ShortcutWindows.Width = 30
        '
        'ShortcutProject
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle6.NullValue = False
        Me.ShortcutProject.DefaultCellStyle = DataGridViewCellStyle6
        Me.ShortcutProject.HeaderText = "Pr"
        Me.ShortcutProject.MinimumWidth = 30
        Me.ShortcutProject.Name = "ShortcutProject"
        Me.ShortcutProject.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ShortcutProject.ToolTipText = "Shortcut: \Program Files\<Project Name>"
        Me.ShortcutProject.Visible = False
        Me.ShortcutProject.Width = 30
        '
        'ShortcutFolder
        '
        Me.ShortcutFolder.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.ShortcutFolder.DividerWidth = 5
        Me.ShortcutFolder.HeaderText = "Shortcut Folder"
        Me.ShortcutFolder.Items.AddRange(New Object() {"None", "Windows", "Desktop", "Startup", "StartMenu", "StartMenu/Programs", "StartMenu/Programs/<Project>", "StartMenu/Programs/<Vendor>", "StartMenu/Programs/<Vendor>/<Project>", "ProgramFiles", "ProgramFiles\<Project>", "ProgramFiles\<Vendor>", "ProgramFiles\<Vendor>\<Project>", "MyDocuments", "MyPictures", "MyMusic", "MyVideos", "Favorites", "Fonts", "Games"})
        Me.ShortcutFolder.MaxDropDownItems = 6
        Me.ShortcutFolder.MinimumWidth = 170
        Me.ShortcutFolder.Name = "ShortcutFolder"
        Me.ShortcutFolder.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ShortcutFolder.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ShortcutFolder.ToolTipText = "Where shortcut is placed"
        Me.ShortcutFolder.Width = 225
        '
        'MinShellAddApp
        '
        Me.MinShellAddApp.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.MinShellAddApp.DividerWidth = 1
        Me.MinShellAddApp.HeaderText = "Include app Compact13 Minshell Menu"
        Me.MinShellAddApp.MinimumWidth = 70
        Me.MinShellAddApp.Name = "MinShellAddApp"
        Me.MinShellAddApp.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.MinShellAddApp.ToolTipText = "Add App to Compact13Minshell Menu"
        Me.MinShellAddApp.Width = 70
        '
        'MinShellAddShortcut
        '
        Me.MinShellAddShortcut.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.MinShellAddShortcut.DividerWidth = 5
        Me.MinShellAddShortcut.HeaderText = "Or use Shortcut"
        Me.MinShellAddShortcut.MinimumWidth = 60
        Me.MinShellAddShortcut.Name = "MinShellAddShortcut"
        Me.MinShellAddShortcut.ToolTipText = "Include app shortcut to Compact13Minshell Menu"
        Me.MinShellAddShortcut.Visible = False
        Me.MinShellAddShortcut.Width = 60
        '
        'colFile
        '
        Me.colFile.DividerWidth = 1
        Me.colFile.HeaderText = "FILE"
        Me.colFile.Name = "colFile"
        Me.colFile.ToolTipText = "The filename"
        Me.colFile.Width = 150
        '
        'UseOriginal
        '
        Me.UseOriginal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.UseOriginal.DividerWidth = 5
        Me.UseOriginal.HeaderText = "Use Original Src"
        Me.UseOriginal.MinimumWidth = 60
        Me.UseOriginal.Name = "UseOriginal"
        Me.UseOriginal.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.UseOriginal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.UseOriginal.ToolTipText = "If checked do not copy file into \Resources but copy from original source when bu" & _
            "ilding componnent."
        Me.UseOriginal.Width = 60
        '
        'colBib
        '
        Me.colBib.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colBib.DividerWidth = 1
        Me.colBib.HeaderText = "BIB"
        Me.colBib.MinimumWidth = 30
        Me.colBib.Name = "colBib"
        Me.colBib.ToolTipText = "Include file in image"
        Me.colBib.Width = 30
        '
        'Type
        '
        Me.Type.DividerWidth = 1
        Me.Type.HeaderText = "Type"
        Me.Type.MinimumWidth = 70
        Me.Type.Name = "Type"
        Me.Type.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Type.ToolTipText = "Modules or Files (.NET as Files)"
        Me.Type.Width = 70
        '
        'colLocation
        '
        Me.colLocation.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colLocation.DividerWidth = 5
        Me.colLocation.HeaderText = "Location"
        Me.colLocation.MinimumWidth = 55
        Me.colLocation.Name = "colLocation"
        Me.colLocation.ToolTipText = "Memory"
        Me.colLocation.Width = 78
        '
        'K
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle7.NullValue = False
        Me.K.DefaultCellStyle = DataGridViewCellStyle7
        Me.K.HeaderText = "K"
        Me.K.MinimumWidth = 20
        Me.K.Name = "K"
        Me.K.ToolTipText = "Kernel"
        Me.K.Width = 20
        '
        'Q
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle8.NullValue = False
        Me.Q.DefaultCellStyle = DataGridViewCellStyle8
        Me.Q.HeaderText = "Q"
        Me.Q.MinimumWidth = 20
        Me.Q.Name = "Q"
        Me.Q.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Q.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Q.ToolTipText = "Kernel or User Space"
        Me.Q.Width = 20
        '
        'Z
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle9.NullValue = False
        Me.Z.DefaultCellStyle = DataGridViewCellStyle9
        Me.Z.HeaderText = "Z"
        Me.Z.MinimumWidth = 20
        Me.Z.Name = "Z"
        Me.Z.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Z.ToolTipText = "Kernel (Legacy .. no C)"
        Me.Z.Width = 20
        '
        'S
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle10.NullValue = False
        Me.S.DefaultCellStyle = DataGridViewCellStyle10
        Me.S.HeaderText = "S"
        Me.S.MinimumWidth = 20
        Me.S.Name = "S"
        Me.S.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.S.ToolTipText = "System"
        Me.S.Width = 20
        '
        'H
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle11.NullValue = False
        Me.H.DefaultCellStyle = DataGridViewCellStyle11
        Me.H.HeaderText = "H"
        Me.H.MinimumWidth = 20
        Me.H.Name = "H"
        Me.H.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.H.ToolTipText = "Hidden"
        Me.H.Width = 20
        '
        'C
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle12.NullValue = False
        Me.C.DefaultCellStyle = DataGridViewCellStyle12
        Me.C.HeaderText = "C"
        Me.C.MinimumWidth = 20
        Me.C.Name = "C"
        Me.C.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.C.ToolTipText = "Compressed"
        Me.C.Width = 20
        '
        'U
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle13.NullValue = False
        Me.U.DefaultCellStyle = DataGridViewCellStyle13
        Me.U.HeaderText = "U"
        Me.U.MinimumWidth = 20
        Me.U.Name = "U"
        Me.U.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.U.ToolTipText = "Uncompressed"
        Me.U.Width = 20
        '
        'R
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle14.NullValue = False
        Me.R.DefaultCellStyle = DataGridViewCellStyle14
        Me.R.HeaderText = "R"
        Me.R.MinimumWidth = 20
        Me.R.Name = "R"
        Me.R.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.R.ToolTipText = "Resouces .. Compress only.  Applies to Modules only."
        Me.R.Width = 20
        '
        'D
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle15.NullValue = False
        Me.D.DefaultCellStyle = DataGridViewCellStyle15
        Me.D.HeaderText = "D"
        Me.D.MinimumWidth = 20
        Me.D.Name = "D"
        Me.D.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.D.ToolTipText = "Debug: Prevents debugger from running"
        Me.D.Width = 20
        '
        'N
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle16.NullValue = False
        Me.N.DefaultCellStyle = DataGridViewCellStyle16
        Me.N.HeaderText = "N"
        Me.N.MinimumWidth = 20
        Me.N.Name = "N"
        Me.N.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.N.ToolTipText = "Nontrusted. Applies to MODULES"
        Me.N.Width = 20
        '
        'X
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle17.NullValue = False
        Me.X.DefaultCellStyle = DataGridViewCellStyle17
        Me.X.DividerWidth = 1
        Me.X.HeaderText = "X"
        Me.X.MinimumWidth = 20
        Me.X.Name = "X"
        Me.X.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.X.ToolTipText = "Romimage.exe must sign the module "
        Me.X.Width = 20
        '
        'Flags
        '
        Me.Flags.DividerWidth = 5
        Me.Flags.HeaderText = "Flags"
        Me.Flags.MinimumWidth = 60
        Me.Flags.Name = "Flags"
        Me.Flags.ReadOnly = True
        Me.Flags.ToolTipText = "Bitwise from KQZ....."
        Me.Flags.Width = 60
        '
        'Path
        '
        Me.Path.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Path.HeaderText = "Original Src Path"
        Me.Path.Name = "Path"
        Me.Path.ToolTipText = "Full path to original file"
        Me.Path.Width = 68
        '
        'frmCEContentWiz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1078, 319)
        Me.ControlBox = False
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.filesGridView)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtProjName)
        Me.Controls.Add(Me.DummyControl)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.RadioButton1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmCEContentWiz"
        Me.Text = "CEComponentWiz"
        CType(Me.filesGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
