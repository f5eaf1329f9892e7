' Collects a grid of content files and turns them into a subproject folder with copied resources,
' a .bib file, a .reg file and copy commands appended to PostLink.bat.
' GenerateToolStripMenuItem_Click drives the work in a fixed order. CheckFilenamesForSpaces marks
' each row's Tag and removes rows with no name or path. DoCopyFiles recreates the folder and
' copies files. DoBib and DoReg then write their files into that folder. The steps share
' SubProjDir, SubProjName, Vendor, OriginalsPart1/2 and the row Tags, and ProjectAborted stops the
' sequence early.
Imports System.Runtime.InteropServices
Imports System.IO


Partial Public Class frmCEContentWiz
    Inherits System.Windows.Forms.Form

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Other methods read cells by the strings "colFile", "Path", "Type", "colBib", "Flags",
    ''' "colLocation", "ShortcutFolder" and "UseOriginal", so these must match the grid's column
    ''' names.
    ''' </summary>
    Friend WithEvents ShortCutStartup As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ShortcutFolder As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents MinShellAddApp As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents MinShellAddShortcut As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colFile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UseOriginal As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colBib As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLocation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents K As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents S As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Flags As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Path As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' DoReg writes this text verbatim under the MinShell heading, so it must already hold registry
    ''' syntax by the time DoReg runs.
    ''' </summary>
    Dim MinShellMenuRegistryEntries As String

    ''' <summary>
    ''' Set True by CheckFilenamesForSpaces when any row fails a check, and by DoCopyFiles on Cancel
    ''' or a folder error; Generate clears it first and stops when it turns True.
    ''' </summary>
    Public ProjectAborted As Boolean
    ''' <summary>
    ''' Width of the .bib name column; the path column is this plus the 19 characters of
    ''' "$(_FLATRELEASEDIR)\", so 59. Format alignment only pads, so a longer name pushes the later
    ''' columns right rather than being cut.
    ''' </summary>
    Private Const MaxFilenameLength As Integer = 40
    ''' <summary>
    ''' Width used for both the Memory and Flags columns of the .bib.
    ''' </summary>
    Private Const MemoryFlagsWidth As Integer = 10

    ''' <summary>
    ''' Placeholders that ShortcutLocation replaces with SubProjName and Vendor.
    ''' </summary>
    Private Const ProjectNameStringInGrid As String = "<Project>"
    Private Const VendorNameStringInGrid As String = "<Vendor>"

    ''' <summary>
    ''' Holds the complete .bib text after DoBib runs, in addition to the copy written to disk.
    ''' </summary>
    Public bibFile As String
    Private loading As Boolean
    ''' <summary>
    ''' Set in Load from column positions: the flag range runs from column K up to the column before
    ''' Flags, and the shortcut range from ShortCutStartup up to the column before ShortcutFolder.
    ''' </summary>
    Private firstFlagCheckIndex As Integer
    Private lastFlagCheckIndex As Integer
    Private firstShortcutCheckIndex As Integer
    Private lastShortcutCheckIndex As Integer

    Private ResourcesDir As String
    ''' <summary>
    ''' Row index that mnuDelete removes; it must name an existing row when that menu item is used.
    ''' </summary>
    Private editThisRow As Integer

    ''' <summary>
    ''' Set True when the user picks No in the exit prompt.
    ''' </summary>
    Public cancel As Boolean
    ''' <summary>
    ''' Cleared by Reset and set only after Generate finishes; the exit prompt appears only while
    ''' this is False and the grid has rows.
    ''' </summary>
    Private saved As Boolean
    Private HasContent As Boolean
    Private counter As Integer

    Private Vendor As String
    Private Description As String
    Private Comment As String
    Private OSVersion As String
    Private ContextMenuStrip1_Location As Point
    ''' <summary>
    ''' Batch copy lines for rows marked UseOriginal, built by DoCopyFiles. Generate appends Part1
    ''' and then Part2 to PostLink.bat.
    ''' </summary>
    Private OriginalsPart1 As String
    Private OriginalsPart2 As String

    Private starting As Boolean

    ''' <summary>
    ''' Shared, so these can be read without a form instance; ProjectDir and SubProjDir both come
    ''' from frmCEDriverWiz.txtLocation.
    ''' </summary>
    Public Shared ProjectDir As String
    Public Shared SubProjName As String
    Public Shared Property SubProjDir As String
    Public Shared FlatReleaseDir As String

    Private Sub frmFileWiz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim command As String()
        Dim tmp As String

        ' Index 0 of the argument array is the program itself, so a length above 1 means at least
        ' one real argument was passed.
        If (System.Environment.GetCommandLineArgs().Length > 1) Then
            frmCEDriverWiz.Init()
        Else
            frmCEDriverWiz.EnvInit()
        End If

        SubProjDir = frmCEDriverWiz.txtLocation.Text


        loading = False
        ' The column indices are read before Reset, which is safe because Reset only clears rows
        ' and leaves the columns in place.
        firstFlagCheckIndex = filesGridView.Columns("K").Index
        lastFlagCheckIndex = filesGridView.Columns("Flags").Index - 1
        firstShortcutCheckIndex = filesGridView.Columns("ShortCutStartup").Index
        lastShortcutCheckIndex = filesGridView.Columns("ShortcutFolder").Index - 1

        SubProjName = txtProjName.Text

        filesGridView.AlternatingRowsDefaultCellStyle.BackColor = Color.Lavender

        ResourcesDir = "Resources"

        cancel = False
        saved = False

        command = System.Environment.GetCommandLineArgs()
        ProjectDir = frmCEDriverWiz.txtLocation.Text

        ' Precedence: a non-empty _FLATRELEASEDIR variable wins, then argument index 3 when there
        ' are 4 or more elements, then ProjectDir & "\RelDir" when there are exactly 3, else this
        ' default. With {exe, a, b}, for example, the result is ProjectDir\RelDir.
        FlatReleaseDir = "c:\temp\FlatRelease"
        Try
            tmp = System.Environment.GetEnvironmentVariable("_FLATRELEASEDIR")
            ' When the variable is absent, the result is Nothing, and VB compares Nothing equal to
            ' "", so control falls to the argument checks.
            If tmp <> "" Then
                FlatReleaseDir = tmp
            Else
                If (command.Length() > 3) Then
                    FlatReleaseDir = command(3)
                ElseIf (command.Length() > 2) Then
                    FlatReleaseDir = ProjectDir + "\RelDir"
                End If
            End If
        Catch
            ' Repeats the argument fallback when reading the environment throws.
            If (command.Length() > 3) Then
                FlatReleaseDir = command(3)
            ElseIf (command.Length() > 2) Then
                FlatReleaseDir = ProjectDir + "\RelDir"
            End If
        End Try
        ' Centres the form on the primary screen; "/" yields a Double that is rounded when stored
        ' as an Integer coordinate.
        Me.Location = New System.Drawing.Point((Screen.PrimaryScreen.Bounds.Width - Me.Width) / 2, (Screen.PrimaryScreen.Bounds.Height - Me.Height) / 2)


        ' Clears the grid, names the project MyProject, copies the vendor from the driver wizard
        ' and selects the first OS version item.
        Reset()


        starting = False

        'set column names font, bold and color
        colFile.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        colFile.HeaderCell.Style.Font = New Font("Courier New", 12, FontStyle.Bold)
        colFile.HeaderCell.Style.ForeColor = Color.Blue

        MinShellAddApp.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        MinShellAddShortcut.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        UseOriginal.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        starting = False

    End Sub

    ''' <summary>
    ''' Each call advances counter. Call 1 shows the splash. Call 9 closes it, stops Timer1, shows
    ''' the message and brings the form forward. Every other count does nothing.
    ''' </summary>
    Public Sub nag()

        counter = counter + 1
        If (counter = 1) Then
            CEDriverWizSpalsh.Show()
        ElseIf (counter = 9) Then
            CEDriverWizSpalsh.IClose()
            Timer1.Stop()
            MessageBox.Show("This is a Release Candidate" & vbCrLf & vbCrLf & _
                         "We need your feedback as to how it works and if there are are any errors" & vbCrLf & _
                         "Please test and provide feedback via web at: " & vbCrLf & _
                         "CEComponent Discussions and Issue Tracker on CodePlex.  " & vbCrLf & _
                         "See Help Menu for web site URL" & vbCrLf & vbCrLf & _
                         " ..Thanks", "Can you please help to get rid of this nag!", _
                         MessageBoxButtons.OK, MessageBoxIcon.Question)
            IShowMe()
        End If

    End Sub

    Private Sub IShowMe()
        ' When called from a non-UI thread, it re-invokes itself on the form's thread, because
        ' showing a form must happen there.
        If Me.InvokeRequired Then
            Me.Invoke(New DelegateIShowMe(AddressOf IShowMe))
            Return
        End If
        Me.Show()
        Me.BringToFront()
    End Sub

    Private Sub FileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileToolStripMenuItem.Click
    End Sub

    Private Sub CancelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelToolStripMenuItem.Click
        ' Exits at once, with no unsaved-content prompt.
        Application.Exit()
    End Sub


    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Dim choice As DialogResult

        ' HasContent is only ever set True here, so the prompt depends on the grid having had rows
        ' when this ran.
        If filesGridView.RowCount() <> 0 Then
            HasContent = True
        End If

        If Not saved And HasContent Then

            choice = MessageBox.Show("Do you want to copy them now and generate the project file(Yes)" & _
                                     "               or just exit (No)?", _
                                      "The content files haven't been copied to the project.", _
                                      MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            ' Yes generates and then exits, No exits without generating, and Cancel keeps the
            ' wizard open. Yes with an invalid name keeps it open too, the name marked.
            If choice = DialogResult.Yes Then
                If Not IsNameValid() Then Exit Sub
                GenerateToolStripMenuItem_Click(sender, e)
            ElseIf choice = DialogResult.No Then
                cancel = True
            Else
                Exit Sub
            End If

        End If

        Application.Exit()
    End Sub


    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
    End Sub

    ''' <summary>
    ''' Removes the row at editThisRow; the index must point at an existing row.
    ''' </summary>
    Private Sub mnuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelete.Click
        filesGridView.Rows.RemoveAt(editThisRow)
    End Sub

    ''' <summary>
    ''' Validates the rows and then prunes them. Each row's Tag starts True and becomes False with a
    ''' colour for the first problem found. Pink means a space in the name, violet an empty name and
    ''' crimson a Nothing name. Red means the path is set but no file exists there. Light green
    ''' means a repeat of an earlier name and path. Any False Tag shows one warning and sets
    ''' ProjectAborted. DoCopyFiles later skips rows whose Tag is False.
    ''' </summary>
    Private Sub CheckFilenamesForSpaces()
        Dim row As Integer, col As Integer
        Dim filenm As String, filePath As String
        Dim duplicateList As New List(Of String)
        Dim issues As Boolean
        Dim x As Integer
        Dim filenm2 As String, path2 As String

        issues = False

        For row = 0 To filesGridView.Rows.Count - 1

            filesGridView.Rows(row).Tag = True
            filenm = filesGridView.Rows(row).Cells("colFile").Value
            filePath = filesGridView.Rows(row).Cells("Path").Value
            If Not filenm Is Nothing Then

                If filenm <> "" Then

                    If filenm.Contains(" ") Then
                        filesGridView.Rows(row).Tag = False
                        For col = 0 To filesGridView.Columns.Count - 1
                            filesGridView.Rows(row).Cells(col).Style.BackColor = Color.Pink
                        Next
                    End If
                Else
                    filesGridView.Rows(row).Tag = False
                    For col = 0 To filesGridView.Columns.Count - 1
                        filesGridView.Rows(row).Cells(col).Style.BackColor = Color.Violet
                    Next
                End If
            Else
                For col = 0 To filesGridView.Columns.Count - 1
                    filesGridView.Rows(row).Cells(col).Style.BackColor = Color.Crimson
                Next col
                filesGridView.Rows(row).Tag = False
            End If

            ' The file-existence test runs only for rows whose name passed, so a row gets just one
            ' colour.
            If filesGridView.Rows(row).Tag Then
                If Not filePath Is Nothing Then
                    If filePath <> "" Then
                        If Not File.Exists(filePath) Then

                            filesGridView.Rows(row).Tag = False
                            For col = 0 To filesGridView.Columns.Count - 1
                                filesGridView.Rows(row).Cells(col).Style.BackColor = Color.Red
                            Next
                        End If
                    End If
                End If

            End If

            If filesGridView.Rows(row).Tag Then

                ' The key joins name and path, for example "a.dll__C:\x\a.dll". The first valid
                ' occurrence is kept, and later identical rows turn green.
                If Not duplicateList.Contains(filenm & "__" & filePath) Then
                    duplicateList.Add(filenm & "__" & filePath)
                Else
                    filesGridView.Rows(row).Tag = False
                    For col = 0 To filesGridView.Columns.Count - 1
                        filesGridView.Rows(row).Cells(col).Style.BackColor = Color.LightGreen
                    Next
                End If

            End If

            If Not filesGridView.Rows(row).Tag Then
                issues = True
            End If

        Next

        If issues Then

            MessageBox.Show("- Filenames with spaces (not the path) will not be included in image." & vbCrLf & _
                        "Highlighted in pink." & vbCrLf & _
                        "- Blank or empty filenames  will not be included in image." & vbCrLf & _
                        "Highlighted in crimson." & vbCrLf & _
                        "- Duplicate Filenames from same location will not be included in image." & vbCrLf & _
                        "Highlighted in green." & vbCrLf & vbCrLf & _
                        "Menu-Project-Remove Highlighted to remove them.", _
                        "Filename/Path issues", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            ''so user can fix it before continuing
            ProjectAborted = True
        End If


        ' Walks backwards so that RemoveAt does not shift the rows still to be visited. It removes
        ' any row whose name or path is Nothing or empty, and this happens even when issues were
        ' reported.
        For x = filesGridView.Rows.Count - 1 To 0 Step -1
            filenm2 = filesGridView.Rows(x).Cells("colFile").Value
            path2 = filesGridView.Rows(x).Cells("Path").Value

            If Not filenm2 Is Nothing Then

                If filenm2 <> "" Then
                    If Not path2 Is Nothing Then
                        If path2 <> "" Then
                            Continue For

                        Else
                            filesGridView.Rows.RemoveAt(x)
                        End If
                    Else
                        filesGridView.Rows.RemoveAt(x)

                    End If
                Else
                    filesGridView.Rows.RemoveAt(x)

                End If
            Else
                filesGridView.Rows.RemoveAt(x)
            End If


        Next


    End Sub


    ''' <summary>
    ''' Builds the .bib text in two passes, MODULES and then FILES. Each pass writes a title line, a
    ''' column heading, a dashed rule and then its rows. The text is stored in bibFile and written
    ''' to SubProjDir\SubProjName\SubProjName.bib, replacing any existing file.
    ''' </summary>
    Private Sub DoBib()
        Dim filename As String

        Dim header As String = ";" & vbCrLf & _
                                ";(c)2010-13 Jane Roe" & vbCrLf & _
                                ";" & vbCrLf & vbCrLf
        header = header & "; NOTE: If any of the  MODULES included in this component are Managed Code (ie. .NETCF) " & vbCrLf & _
                          "; you will need to move them to the FILES section." & vbCrLf & _
                          ";" & vbCrLf
        header = header & "; ALS0: If any of the  MODULES included in this component are called during OS startup (Registry Depends entries)" & vbCrLf & _
                          "; you will need to move them to the FILES section." & vbCrLf & _
                          ";" & vbCrLf & vbCrLf

        Dim sectionheader As String
        Dim templateLen As String
        Dim templatePath As String
        Dim templateFlags As String
        Dim templateStartupFlags As String
        Dim Content As String

        Dim t As Integer
        For t = 0 To 1
            If t = 0 Then
                sectionheader = "MODULES"
            Else
                sectionheader = "FILES"
            End If
            templateLen = "{0,-LEN}"
            templatePath = templateLen
            templateFlags = templateLen
            templateStartupFlags = templateLen

            ' Turns "{0,-LEN}" into "{0,-40}" for names, "{0,-59}" for paths and "{0,-10}" for
            ' memory and flags; the minus sign left-justifies each value within its width.
            templateLen = templateLen.Replace("LEN", MaxFilenameLength.ToString())
            templatePath = templatePath.Replace("LEN", (MaxFilenameLength + "$(_FLATRELEASEDIR)\".Length).ToString())
            templateFlags = templateFlags.Replace("LEN", MemoryFlagsWidth.ToString())

            header = header & sectionheader & vbCrLf

            Content = ""

            Content = Content & String.Format(templateLen, ";Name")
            Content = Content & String.Format(templatePath, "Path")
            Content = Content & String.Format(templateFlags, "Memory")
            Content = Content & String.Format(templateFlags, "Flags") & vbCrLf

            header = header & Content

            ' The rule is ";" padded with dashes to 39 characters, then a space and 58 dashes for
            ' the path, then two groups of a space and 8 dashes.
            Content = ";".PadRight(39, "-")
            Content = Content & " " & "".PadRight(MaxFilenameLength + "$(_FLATRELEASEDIR)\".Length - 1, "-")
            Content = Content & " ".PadRight(9, "-")
            Content = Content & " ".PadRight(9, "-") & vbCrLf

            header = header & Content

            Dim i As Integer
            For i = 0 To filesGridView.Rows.Count - 1
                ' Only rows with the BIB box checked are listed, and each goes into the section
                ' whose name matches its Type cell exactly; column-name lookup is
                ' case-insensitive, so "colBIB" finds colBib.
                If filesGridView.Rows(i).Cells("colBIB").Value = True Then
                    If ((t = 0 And filesGridView.Rows(i).Cells("Type").Value = "MODULES") Or
                       (t = 1 And filesGridView.Rows(i).Cells("Type").Value = "FILES")) Then

                        header = header & String.Format(templateLen, Trim(filesGridView.Rows(i).Cells("colFile").Value))
                        header = header & String.Format(templatePath, "$(_FLATRELEASEDIR)\" & Trim(filesGridView.Rows(i).Cells("colFile").Value))
                        header = header & String.Format(templateFlags, filesGridView.Rows(i).Cells("colLocation").Value)
                        header = header & String.Format(templateFlags, filesGridView.Rows(i).Cells("Flags").Value) & vbCrLf
                    End If

                End If

                ' Shortcut lines are added for every row with a shortcut folder, whether or not
                ' its BIB box is checked, and only in the FILES pass.
                Dim loc As String = ShortcutLocation(i)

                If t = 1 And (loc <> "") Then
                    ' The shortcut name is the text before the first dot plus ".lnk", so
                    ' "My.App.exe" gives "My.lnk". It is listed with "NK" for Memory and "S" for
                    ' Flags.
                    Dim sections As String() = Trim(filesGridView.Rows(i).Cells("colFile").Value).Split(".")
                    header = header & String.Format(templateLen, sections(0) & ".lnk")
                    header = header & String.Format(templatePath, "$(_FLATRELEASEDIR)\" & sections(0) & ".lnk")
                    header = header & String.Format(templateFlags, "NK")
                    header = header & String.Format(templateFlags, "S") & vbCrLf
                End If
            Next
            header = header & vbCrLf
        Next

        bibFile = header

        filename = frmCEContentWiz.SubProjDir & "\" & SubProjName & "\" & SubProjName & ".bib"
        Using sw As StreamWriter = New StreamWriter(filename)
            sw.Write(header)
        End Using
    End Sub

    ''' <summary>
    ''' The folder that the row's Shortcut Folder names, or "" for none.
    ''' </summary>
    Private Function ShortcutLocation(ByVal i As Integer) As String
        Dim loc As String = Trim(filesGridView.Rows(i).Cells("ShortcutFolder").Value)
        ' The trimmed folder text is passed through Localisation.FindLocationStr before the
        ' placeholders are substituted; "<Project>\x", for example, becomes SubProjName & "\x".
        loc = Localisation.FindLocationStr(loc)

        loc = loc.Replace(ProjectNameStringInGrid, SubProjName)
        loc = loc.Replace(VendorNameStringInGrid, Vendor)
        Return loc
    End Function

    ''' <summary>
    ''' Writes a header, then the MinShell entries, then the full text of each .reg file whose BIB
    ''' box is unchecked, each preceded by a ";# name" line. The result goes to SubProjName.reg in
    ''' the subproject folder, replacing any existing file.
    ''' </summary>
    Private Sub DoReg()
        Dim Content As String
        Dim i As Integer
        Dim filename As String
        Dim fName As String
        Dim fPath As String
        Dim fInfo As FileInfo

        Content = ";#" & vbCrLf & ";#CEContentWiz" & vbCrLf & ";#(c)2010-13 Jane Roe " & vbCrLf & ";#" & vbCrLf
        Content = Content & ";#" & txtProjName.Text & vbCrLf & ";#" & vbCrLf & vbCrLf


        Content = Content & ";MinShell Menu Registry Entries" & vbCrLf
        Content = Content & ";==============================" & vbCrLf
        Content = Content & MinShellMenuRegistryEntries & vbCrLf & vbCrLf


        Content = Content & ";Content Registry Entries" & vbCrLf
        Content = Content & ";========================" & vbCrLf

        For i = 0 To filesGridView.Rows.Count - 1
            ' A name such as "a.reg.txt" passes this substring test. The Extension check below
            ' then rejects it because its extension is ".txt".
            If filesGridView.Rows(i).Cells("colFile").Value.contains(".reg") AndAlso filesGridView.Rows(i).Cells("colBIB").Value = False Then
                fName = filesGridView.Rows(i).Cells("colFile").Value
                fPath = filesGridView.Rows(i).Cells("Path").Value
                ' Only the extension of the bare name is used. The file content itself is read
                ' from the Path cell.
                fInfo = My.Computer.FileSystem.GetFileInfo(fName)
                If fInfo.Extension.ToLower() = ".reg" Then
                    Using sr As StreamReader = New StreamReader(fPath)
                        Content = Content & ";# " & fName & vbCrLf
                        Content = Content & sr.ReadToEnd & vbCrLf
                    End Using
                End If
            End If
        Next

        filename = frmCEContentWiz.SubProjDir & "\" & SubProjName & "\" & SubProjName & ".reg"
        Using sw As StreamWriter = New StreamWriter(filename)
            sw.Write(Content)
        End Using

    End Sub

    ''' <summary>
    ''' If the subproject folder exists, OK deletes it with all its contents and Cancel aborts. The
    ''' folder and its Resources subfolder are then created fresh. Rows are copied into Resources
    ''' unless UseOriginal is checked; those rows instead add copy commands to OriginalsPart1/2. A
    ''' folder-creation failure aborts.
    ''' </summary>
    Public Sub DoCopyFiles()
        Dim i As Integer
        Dim filenm As String, filePath As String
        Dim useOrig As Boolean
        Dim chc As DialogResult
        Dim ex As Exception

        If My.Computer.FileSystem.DirectoryExists(SubProjDir & "\" & SubProjName) Then

            chc = MessageBox.Show("Deleting contents of directory" & SubProjDir & "\" & SubProjName & vbCrLf & "Do the same for all other subproject directories in this project?",
                                  "CEComponentWiz", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
            If chc = DialogResult.Cancel Then
                ProjectAborted = True
                Exit Sub
            End If

            Try
                If My.Computer.FileSystem.DirectoryExists(SubProjDir & "\" & SubProjName) Then
                    My.Computer.FileSystem.DeleteDirectory(SubProjDir & "\" & SubProjName, FileIO.DeleteDirectoryOption.DeleteAllContents)
                End If
                My.Computer.FileSystem.CreateDirectory(SubProjDir & "\" & SubProjName)
                Directory.CreateDirectory(SubProjDir & "\" & SubProjName & "\" & ResourcesDir)
            Catch ex
                MsgBox("Create Project Failed: Close all files in target directory close directory in File Explorer", MsgBoxStyle.Critical, "Delete Old/Create New Project Directory")
                ProjectAborted = True
                Exit Sub
            End Try

        Else
            My.Computer.FileSystem.CreateDirectory(SubProjDir & "\" & SubProjName)
            Directory.CreateDirectory(SubProjDir & "\" & SubProjName & "\" & ResourcesDir)
        End If


        ' Cleared on each run so that repeated generation does not duplicate the batch lines.
        OriginalsPart1 = ""
        OriginalsPart2 = ""

        For i = 0 To filesGridView.Rows.Count - 1
            ' The Tags come from CheckFilenamesForSpaces, which Generate runs first; rows it
            ' marked False are not copied.
            If filesGridView.Rows(i).Tag <> False Then
                If Trim(filesGridView.Rows(i).Cells("colBib").Value = True) Then
                    If Not Trim(filesGridView.Rows(i).Cells("Path").Value) = "" Then
                        filenm = Trim(filesGridView.Rows(i).Cells("colFile").Value)
                        filePath = Trim(filesGridView.Rows(i).Cells("Path").Value)

                        If filenm <> "" And filePath <> "" And SubProjDir <> "" And ResourcesDir <> "" Then
                            ' .reg files are never copied here; DoReg merges their text into the
                            ' subproject's .reg file instead.
                            If Not filenm.ToLower.EndsWith(".reg") Then
                                ' Reads the checkbox as displayed, which includes an edit not yet
                                ' committed to the cell.
                                useOrig = filesGridView.Rows(i).Cells("UseOriginal").GetEditedFormattedValue(i, DataGridViewDataErrorContexts.Display)

                                If Not useOrig Then
                                    ' Copies into Resources, overwriting any file of the same
                                    ' name.
                                    File.Copy(filePath, SubProjDir & "\" & SubProjName & "\" & ResourcesDir & "\" & filenm, True)
                                Else
                                    ' The %...% variables are expanded when the batch file runs.
                                    ' Part1 copies into the target output folder and Part2 into
                                    ' the flat release folder, and /Y overwrites there without
                                    ' asking.
                                    OriginalsPart1 = OriginalsPart1 & "copy """ & filePath & """   ""%SG_OUTPUT_ROOT%\oak\target\%_TGTCPU%\%WINCEDEBUG%""  /Y" & vbCrLf
                                    OriginalsPart2 = OriginalsPart2 & "copy """ & filePath & """   %_FLATRELEASEDIR%  /Y" & vbCrLf
                                End If
                            End If
                        End If

                    End If
                End If
            End If
        Next




    End Sub


    ''' <summary>
    ''' Empties the grid and sets the component details to their defaults.
    ''' </summary>
    Private Sub Reset()
        filesGridView.Rows.Clear()
        txtProjName.Text = "MyProject"
        Description = ""
        Comment = ""
        Vendor = frmCEDriverWiz.txtVendor.Text
        ' Passes item 4 as the sender so that only it is checked and OSVersion is set from its
        ' text; e is Nothing, which the handler never reads.
        OSVersionToolStripMenuItem_Click(ToolStripMenuItem4, Nothing)
        saved = False
    End Sub

    Private Sub OSVersionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click, ToolStripMenuItem5.Click, ToolStripMenuItem6.Click
        For Each item As ToolStripMenuItem In OSVersionToolStripMenuItem1.DropDownItems
            ' Only the clicked item stays checked, so the items behave as a single choice.
            item.Checked = item Is sender
        Next
        ' The "&" mnemonic marker is removed, so "E&xample" becomes "Example".
        OSVersion = sender.Text.Replace("&", "")
    End Sub

    ''' <summary>
    ''' A valid name has at least three characters: a letter, then letters, digits or underscores.
    ''' </summary>
    Private Function IsNameValid() As Boolean
        ' The whole string must match: "ab1" and "My_Proj" pass, while "1ab", "ab" (too short) and
        ' "my proj" fail.
        Return System.Text.RegularExpressions.Regex.IsMatch(txtProjName.Text, "\A[a-zA-Z][_a-zA-Z0-9]{2,}\z")
    End Function

    ''' <summary>
    ''' The order matters. Validation sets the Tags and prunes the rows that DoCopyFiles relies on.
    ''' DoCopyFiles creates the subproject folder that PostLink.bat, the .bib and the .reg are then
    ''' written into.
    ''' </summary>
    Private Sub GenerateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerateToolStripMenuItem.Click
        ProjectAborted = False
        CheckFilenamesForSpaces()
        If ProjectAborted Then Return
        writeMetadata()
        DoCopyFiles()
        If ProjectAborted Then Return
        frmCEDriverWiz.DoContentWizProject()
        If frmCEDriverWiz.ProjectAborted Then Return
        DoShortcuts()
        DoMinShellEntries()
        ' AppendAllText creates PostLink.bat when it is missing and otherwise keeps its existing
        ' text, adding Part1 and then Part2.
        File.AppendAllText(SubProjDir & "\" & SubProjName & "\PostLink.bat", OriginalsPart1 & OriginalsPart2)
        DoBib()
        DoReg()

        MessageBox.Show(frmCEDriverWiz.Prompt, "CEComponentWiz: " & SubProjName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Marks the work as saved so that Exit no longer prompts, and enables the catalog menu
        ' item.
        saved = True
        PlaceDevelopmentComponentInCatalogToolStripMenuItem.Enabled = True
    End Sub

End Class
