Partial Class frmCEContentWiz
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents filesGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DummyControl As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoveUPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoveDownToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtProjName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SSaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewWorkspaceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveHighlightedToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetContentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModulesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MediaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FromFlatReleaseDirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegistryEntriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MetaDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NameToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DescriptionToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VendorToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenerateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlaceDevelopmentComponentInCatalogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PublishComponentTo3rdPartyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveWorkspaceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfigToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopIgnoringGridDataErrorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IgnoreGridDataErrorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetFoldersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OSVersionToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebAddressToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CEDriverWizWebToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CEDriverWizTemplatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JallabexcomWebToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CabFileInstallerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NocabFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgramFilesProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsShortcutsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToShortcutLocationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShortcutStartMenu As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ShortcutProgramFiles As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ShortcutMyDocuments As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ShortcutWindows As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ShortcutProject As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Q As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Z As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents H As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents C As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents U As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents R As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents D As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents N As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents X As System.Windows.Forms.DataGridViewCheckBoxColumn

End Class
