Imports CEDriverWiz

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the main window on a fresh OS design folder, as the program does at its start, and
''' answers the dialogs that the window opens while a test acts on it.
''' </summary>
Public Class Wizard
    Implements IDisposable

    Public ReadOnly Form As frmCEContentWiz
    Public ReadOnly OSDesign As String = Path.Combine(Path.GetTempPath(), "cewiz-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Content As String = Path.Combine(OSDesign, "content")
    ''' <summary>The captions and texts of the dialogs answered so far.</summary>
    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly answers As New Queue(Of Object)
    Private WithEvents timer As New Timer With {.Interval = 50}

    Public Sub New()
        ' The program unpacks the template archive that lies beside the executable it runs in.
        Dim archive = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ReSources.Zip")
        File.Copy(archive, Path.Combine(Application.StartupPath, "ReSources.Zip"), True)
        Directory.CreateDirectory(Content)
        ' Mono's file dialog falls back to the desktop folder when the one it last used is gone.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        Form = New frmCEContentWiz()
        Form.Show()
        frmCEContentWiz.SubProjDir = OSDesign
        frmCEContentWiz.ProjectDir = OSDesign
        Engine.txtLocation.Text = OSDesign
        timer.Start()
    End Sub

    Public Shared ReadOnly Property Engine As frmCEDriverWiz
        Get
            Return CEDriverWiz.My.MyProject.Forms.frmCEDriverWiz
        End Get
    End Property

    ''' <summary>
    ''' Clicks the menu item or button. Each dialog it opens takes the next answer: a DialogResult for a
    ''' message box, a text for an input box, the file names for a file dialog; OK by default.
    ''' </summary>
    Public Sub Click(ByVal item As Object, ByVal ParamArray answers() As Object)
        For Each answer In answers
            Me.answers.Enqueue(answer)
        Next
        If TypeOf item Is Button Then
            ' A hidden form's button takes no PerformClick; OnClick is what a user's click runs.
            GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(item, {EventArgs.Empty})
        Else
            item.PerformClick()
        End If
    End Sub

    ''' <summary>Makes a content file and returns its full path.</summary>
    Private Function MakeFile(ByVal name As String) As String
        Dim file = Path.Combine(Content, name)
        System.IO.File.WriteAllText(file, "content")
        Return file
    End Function

    ''' <summary>Picks the files through a Get Content menu item.</summary>
    Public Sub AddFiles(ByVal item As ToolStripMenuItem, ByVal ParamArray names() As String)
        Click(item, String.Join(" ", names.Select(Function(n) """" & MakeFile(n) & """")))
    End Sub

    ''' <summary>Clicks a grid cell, as the left mouse button does.</summary>
    Public Sub ClickCell(ByVal row As Integer, ByVal column As String)
        Dim grid = Form.filesGridView
        Dim args As New DataGridViewCellMouseEventArgs(grid.Columns(column).Index, row, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        GetType(DataGridView).GetMethod("OnCellMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {args})
    End Sub

    Public Function Cell(ByVal row As Integer, ByVal column As String) As Object
        Return Form.filesGridView.Rows(row).Cells(column).Value
    End Function

    Public Function ComponentFile(ByVal name As String) As String
        Return Path.Combine(OSDesign, Form.txtProjName.Text, name)
    End Function

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        ' Only the innermost dialog can take an answer. One that asks for a text waits for its
        ' answer; any other takes the next DialogResult, or OK.
        Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If dialog Is Nothing Then Return
        Dim controls = AllControls(dialog).ToList()
        Dim box As Control = controls.OfType(Of TextBox)().Where(Function(t) Not t.ReadOnly).Cast(Of Control)().Concat(controls.OfType(Of ComboBox)().Where(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList)).FirstOrDefault()
        If box IsNot Nothing AndAlso answers.Count = 0 Then Return
        Seen.Add(dialog.Text & ": " & String.Join(" | ", controls.OfType(Of Label)().Select(Function(l) l.Text)))
        Dim answer = If(answers.Count > 0 AndAlso (box IsNot Nothing OrElse TypeOf answers.Peek() IsNot String), answers.Dequeue(), DialogResult.OK)
        If TypeOf answer Is String Then
            box.Text = answer
            controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "OK" OrElse b.Text.Replace("&", "") = "Open").PerformClick()
        Else
            dialog.DialogResult = answer
        End If
    End Sub

    Private Shared Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Stop()
        Form.Close()
        Form.Dispose()
        Directory.Delete(OSDesign, True)
    End Sub

End Class
