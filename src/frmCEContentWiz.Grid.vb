' Backs the wizard's grid of content files and its menus: picking files into rows, per-row
' check-box rules, reordering and pruning rows, and editing project metadata that is copied into
' frmCEDriverWiz. filesGridView_MouseDown stores a screen point in ContextMenuStrip1_Location, and
' filesGridView_CellMouseUp shows the context menu there on the same right click. Left clicks
' toggle cells under exclusivity rules: the colBib box gates the flag and MinShell columns, and
' the Type cell gates the module-only flags. Both click handlers then rebuild the Flags text from
' the checked flag columns. The handlers share loading, editThisRow and the column index ranges
' firstFlagCheckIndex..lastFlagCheckIndex and firstShortcutCheckIndex..lastShortcutCheckIndex,
' which they read but never set.
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip
Imports System.ComponentModel

Partial Public Class frmCEContentWiz
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles every left or right click on a grid cell and applies the toggling rules itself. It
    ''' branches on the clicked column: flag and MinShell columns, then the shortcut range, then
    ''' colBib. Clicks on other columns do nothing.
    ''' </summary>
    Private Sub filesGridView_CellMouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles filesGridView.CellMouseUp

        ' A click on an empty grid or on the column header row (RowIndex -1) has no row to act on.
        If (filesGridView.Rows.Count = 0) Then Return

        If (e.RowIndex = -1) Then Return

        ' Handles right click for context menu!
        If (e.Button = MouseButtons.Right) Then
            ' Keeps the right-clicked row for the context menu actions. The menu opens at the
            ' point filesGridView_MouseDown stored, since MouseDown is raised before CellMouseUp
            ' for the same click.
            editThisRow = e.RowIndex
            ContextMenuStrip1.Show(ContextMenuStrip1_Location)
            Return

        End If
        ' handles left clicks
        Dim col As Integer = e.ColumnIndex
        Dim row As Integer = e.RowIndex

        ' Left clicks are ignored while loading is set. Right clicks were already handled above,
        ' so the menu still works during a load.
        If (loading) Then Return

        Dim temp As String = ""

        Dim chk3 As DataGridViewCheckBoxCell
        chk3 = filesGridView.Rows(row).Cells("colBib")
        ' VB's And binds tighter than Or, so this reads (col in the flag range) Or one of the
        ' three named columns. For these columns nothing happens unless the row's colBib box is
        ' checked.
        If (firstFlagCheckIndex <= col And col <= lastFlagCheckIndex Or col = MinShellAddApp.Index Or col = MinShellAddShortcut.Index Or col = ShortcutFolder.Index) Then
            ' CBool turns an unset (Nothing) cell into False, so a fresh row with no colBib value
            ' is treated as unchecked.
            If (CBool(chk3.Value)) Then
                Dim K As DataGridViewCheckBoxCell
                Dim Q As DataGridViewCheckBoxCell
                Dim Z As DataGridViewCheckBoxCell
                Dim S As DataGridViewCheckBoxCell
                Dim H As DataGridViewCheckBoxCell
                Dim C As DataGridViewCheckBoxCell
                Dim U As DataGridViewCheckBoxCell
                Dim R As DataGridViewCheckBoxCell
                Dim D As DataGridViewCheckBoxCell
                Dim N As DataGridViewCheckBoxCell
                Dim X As DataGridViewCheckBoxCell
                Dim chk1 As DataGridViewCheckBoxCell
                Dim chk2 As DataGridViewCheckBoxCell
                K = filesGridView.Rows(row).Cells("K")
                Q = filesGridView.Rows(row).Cells("Q")
                Z = filesGridView.Rows(row).Cells("Z")
                S = filesGridView.Rows(row).Cells("S")
                H = filesGridView.Rows(row).Cells("H")
                C = filesGridView.Rows(row).Cells("C")
                U = filesGridView.Rows(row).Cells("U")
                R = filesGridView.Rows(row).Cells("R")
                D = filesGridView.Rows(row).Cells("D")
                N = filesGridView.Rows(row).Cells("N")
                X = filesGridView.Rows(row).Cells("X")
                chk1 = filesGridView.Rows(row).Cells("MinShellAddApp")
                chk2 = filesGridView.Rows(row).Cells("MinShellAddShortcut")
                Dim fileShortcutFolder As DataGridViewComboBoxCell = filesGridView.Rows(row).Cells(ShortcutFolder.Name)

                ' Branches that Return skip the Flags rebuild below. So the MinShell columns and
                ' refused module-only clicks never change the Flags text.
                Select Case col

                    ' A read-only MinShell cell ignores clicks. Checking the app box clears the
                    ' shortcut box unless that one is read-only.
                    Case MinShellAddApp.Index
                        If (chk1.ReadOnly) Then
                            Return
                        End If
                        chk1.Value = Not chk1.Value
                        If ((Not chk2.ReadOnly) AndAlso chk1.Value = True) Then
                            chk2.Value = False
                        End If
                        Return

                    Case MinShellAddShortcut.Index
                        If (chk2.ReadOnly) Then
                            Return
                        End If
                        ' Whichever way chk2 toggles, chk1 ends False. If chk2 was True, chk1 is
                        ' cleared before the toggle; if it was False, the toggle makes it True and
                        ' chk1 is cleared after.
                        If (chk2.Value) Then
                            chk1.Value = False
                        End If
                        chk2.Value = Not chk2.Value
                        If (chk2.Value = True) Then
                            chk1.Value = False
                        End If
                        Return

                    ' This case has no body, so it only leads to the Flags rebuild after the
                    ' Select.
                    Case ShortcutFolder.Index


                    ' K, Q and Z are module-only and mutually exclusive. On a row whose Type is
                    ' unset or not MODULES (compared upper-cased), the edit is cancelled and the
                    ' box stays as it was.
                    Case K.ColumnIndex

                        If IsNothing(filesGridView.Rows(row).Cells("Type").Value) Then
                            filesGridView.CancelEdit()
                            Return
                        End If
                        If filesGridView.Rows(row).Cells("Type").Value.ToUpper() <> "MODULES" Then
                            ' only allow component dlls
                            filesGridView.CancelEdit()
                            Return
                        End If

                        K.Value = Not K.Value
                        If (K.Value = True) Then
                            Q.Value = False
                            Z.Value = False
                        End If

                    Case Q.ColumnIndex
                        If IsNothing(filesGridView.Rows(row).Cells("Type").Value) Then
                            filesGridView.CancelEdit()
                            Return
                        End If
                        If filesGridView.Rows(row).Cells("Type").Value.ToUpper() <> "MODULES" Then
                            ' only allow component dlls
                            filesGridView.CancelEdit()
                            Return
                        End If
                        Q.Value = Not Q.Value
                        If (Q.Value = True) Then
                            K.Value = False
                            Z.Value = False
                        End If

                    ' Z also clears C, and checking C clears Z in turn. Clicks therefore never
                    ' leave Z and C set together.
                    Case Z.ColumnIndex
                        If IsNothing(filesGridView.Rows(row).Cells("Type").Value) Then
                            filesGridView.CancelEdit()
                            Return
                        End If
                        If filesGridView.Rows(row).Cells("Type").Value.ToUpper() <> "MODULES" Then
                            ' only allow component dlls
                            filesGridView.CancelEdit()
                            Return
                        End If
                        Z.Value = Not Z.Value
                        If (Z.Value = True) Then
                            K.Value = False
                            Q.Value = False
                            C.Value = False
                        End If

                    ' S and H toggle freely, with no Type check, so FILES rows can carry them.
                    Case S.ColumnIndex
                        S.Value = Not S.Value

                    Case H.ColumnIndex
                        H.Value = Not H.Value

                    ' C clears U, R and Z. U clears C and R, and R clears C and U, so at most one
                    ' of C, U and R is checked after any click.
                    Case C.ColumnIndex
                        C.Value = Not C.Value
                        If (C.Value = True) Then
                            U.Value = False
                            R.Value = False
                            Z.Value = False
                        End If

                    Case U.ColumnIndex
                        U.Value = Not U.Value
                        If (U.Value = True) Then
                            C.Value = False
                            R.Value = False
                        End If

                    ' R is module-only like K, Q and Z. D, N and X below are module-only too but
                    ' toggle independently of every other flag.
                    Case R.ColumnIndex
                        If IsNothing(filesGridView.Rows(row).Cells("Type").Value) Then
                            filesGridView.CancelEdit()
                            Return
                        End If
                        If filesGridView.Rows(row).Cells("Type").Value.ToUpper() <> "MODULES" Then
                            ' only allow component dlls
                            filesGridView.CancelEdit()
                            Return
                        End If
                        R.Value = Not R.Value
                        If (R.Value = True) Then
                            C.Value = False
                            U.Value = False
                        End If


                    Case D.ColumnIndex
                        If IsNothing(filesGridView.Rows(row).Cells("Type").Value) Then
                            filesGridView.CancelEdit()
                            Return
                        End If
                        If filesGridView.Rows(row).Cells("Type").Value.ToUpper() <> "MODULES" Then
                            ' only allow component dlls
                            filesGridView.CancelEdit()
                            Return
                        End If
                        D.Value = Not D.Value

                    Case N.ColumnIndex
                        If IsNothing(filesGridView.Rows(row).Cells("Type").Value) Then
                            filesGridView.CancelEdit()
                            Return
                        End If
                        If filesGridView.Rows(row).Cells("Type").Value.ToUpper() <> "MODULES" Then
                            ' only allow component dlls
                            filesGridView.CancelEdit()
                            Return
                        End If
                        N.Value = Not N.Value

                    Case X.ColumnIndex
                        If IsNothing(filesGridView.Rows(row).Cells("Type").Value) Then
                            filesGridView.CancelEdit()
                            Return
                        End If
                        If filesGridView.Rows(row).Cells("Type").Value.ToUpper() <> "MODULES" Then
                            ' only allow component dlls
                            filesGridView.CancelEdit()
                            Return
                        End If
                        X.Value = Not X.Value

                End Select

                ' Concatenates the header text of each checked flag column in column order. For
                ' example, if the checked columns are headed K and S, Flags becomes "KS"; with
                ' none checked it becomes "".
                For cindex As Integer = firstFlagCheckIndex To lastFlagCheckIndex
                    Dim flagChk As DataGridViewCheckBoxCell = filesGridView.Rows(row).Cells(cindex)

                    If flagChk.Value = True Then
                        temp += filesGridView.Columns(cindex).HeaderText
                    End If

                Next
                ' Put these flags as a string in flags
                filesGridView.Rows(row).Cells("Flags").Value = temp

            End If
        ElseIf firstShortcutCheckIndex <= col And col <= lastShortcutCheckIndex Then
            ' colFile holds only the file name (GetContent stores Path.GetFileName). The FileInfo
            ' is used just for its Extension.
            Dim filee As String = filesGridView.Rows(row).Cells("colFile").Value

            Dim file As FileInfo = My.Computer.FileSystem.GetFileInfo(filee)
            ' Shortcut boxes can be edited when the row is in the BIB or the file is not a .reg
            ' file. A .reg row with colBib unchecked ignores shortcut clicks.
            If (chk3.Value Or file.Extension.ToLower() <> ".reg") Then

                Dim Startup As DataGridViewCheckBoxCell = filesGridView.Rows(row).Cells("ShortCutStartup")
                Dim StartMenu As DataGridViewCheckBoxCell = filesGridView.Rows(row).Cells("ShortcutStartMenu")
                Dim MyDocuments As DataGridViewCheckBoxCell = filesGridView.Rows(row).Cells("ShortcutMyDocuments")
                Dim ProgramFiles As DataGridViewCheckBoxCell = filesGridView.Rows(row).Cells("ShortcutProgramFiles")
                Dim Windows As DataGridViewCheckBoxCell = filesGridView.Rows(row).Cells("ShortcutWindows")
                Dim ProjectFolder As DataGridViewCheckBoxCell = filesGridView.Rows(row).Cells("ShortcutProject")
                Dim shortcutPath As String = ""

                ' Do a radio button check.
                If (col = Startup.ColumnIndex) Then
                    ' Each of the six shortcut branches behaves like a radio group that can be
                    ' emptied. The clicked box toggles and the other five are cleared, so clicking
                    ' the only checked box leaves none checked.
                    Startup.Value = Not Startup.Value
                    MyDocuments.Value = False
                    StartMenu.Value = False
                    ProgramFiles.Value = False
                    Windows.Value = False
                    ProjectFolder.Value = False
                    If (Startup.Value = True) Then
                        shortcutPath = "\Windows\Startup"
                    End If

                ElseIf (col = StartMenu.ColumnIndex) Then
                    Startup.Value = False
                    MyDocuments.Value = False
                    StartMenu.Value = Not StartMenu.Value
                    ProgramFiles.Value = False
                    Windows.Value = False
                    ProjectFolder.Value = False

                    If (StartMenu.Value = True) Then
                        shortcutPath = "\Windows\Programs"
                    End If

                ElseIf (col = ProgramFiles.ColumnIndex) Then
                    Startup.Value = False
                    MyDocuments.Value = False
                    StartMenu.Value = False
                    ProgramFiles.Value = Not ProgramFiles.Value
                    Windows.Value = False
                    ProjectFolder.Value = False
                    If (ProgramFiles.Value = True) Then
                        shortcutPath = "\Program Files"
                    End If

                ElseIf (col = MyDocuments.ColumnIndex) Then
                    Startup.Value = False
                    MyDocuments.Value = Not MyDocuments.Value
                    StartMenu.Value = False
                    ProgramFiles.Value = False
                    Windows.Value = False
                    ProjectFolder.Value = False
                    If (MyDocuments.Value = True) Then
                        shortcutPath = "\My Documents"
                    End If

                ElseIf (col = Windows.ColumnIndex) Then
                    Startup.Value = False
                    MyDocuments.Value = False
                    StartMenu.Value = False
                    ProgramFiles.Value = False
                    Windows.Value = Not Windows.Value
                    ProjectFolder.Value = False
                    If (Windows.Value = True) Then
                        shortcutPath = "\Windows\Desktop"
                    End If

                ElseIf (col = ProjectFolder.ColumnIndex) Then
                    Startup.Value = False
                    MyDocuments.Value = False
                    StartMenu.Value = False
                    ProgramFiles.Value = False
                    Windows.Value = False
                    ProjectFolder.Value = Not ProjectFolder.Value
                    If (ProjectFolder.Value = True) Then
                        shortcutPath = "\Program Files\<Project>"
                    End If
                End If


            End If


        ElseIf (col = filesGridView.Columns("colBib").Index) Then
            ' Clicked on the BIB column
            Dim filee As String = filesGridView.Rows(row).Cells("colFile").Value

            ' A .reg file can never be put in the BIB: clicking colBib forces it to False instead
            ' of toggling it.
            Dim file As FileInfo = My.Computer.FileSystem.GetFileInfo(filee)
            If (file.Extension.ToLower() <> ".reg") Then
                chk3.Value = Not chk3.Value
            Else
                chk3.Value = False
            End If
            ' Taking a row out of the BIB empties Flags and unchecks every flag column. For
            ' non-.reg files it also unchecks every shortcut column, so no flags or shortcuts
            ' remain on a row outside the image.
            If (Not chk3.Value) Then

                filesGridView.Rows(row).Cells("Flags").Value = ""

                If (file.Extension.ToLower() <> ".reg") Then

                    For cind As Integer = firstShortcutCheckIndex To lastShortcutCheckIndex
                        filesGridView.Rows(row).Cells(cind).Value = False
                    Next
                End If

                For cind As Integer = firstFlagCheckIndex To lastFlagCheckIndex
                    filesGridView.Rows(row).Cells(cind).Value = False
                Next

            End If
        End If

    End Sub
    ''' <summary>
    ''' Double-clicking the Type cell switches it between MODULES and FILES, then recomputes Flags
    ''' for that row. Double clicks on any other column are ignored.
    ''' </summary>
    Private Sub filesGridView_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles filesGridView.CellDoubleClick

        If (filesGridView.Rows.Count = 0) Then Return
        Dim row As Integer = e.RowIndex
        If (row = -1) Then Return
        Dim col As Integer = e.ColumnIndex
        If (col <> filesGridView.Columns("Type").Index) Then Return

        ' The test is case-sensitive. An unset value, or any text other than exactly "MODULES"
        ' (for example "modules"), becomes "MODULES"; only an exact "MODULES" flips to FILES.
        If filesGridView.Rows(row).Cells("Type").Value Is Nothing Then
            ' if empty, always set to Modules
            filesGridView.Rows(row).Cells("Type").Value = "MODULES"
        ElseIf filesGridView.Rows(row).Cells("Type").Value <> "MODULES" Then
            filesGridView.Rows(row).Cells("Type").Value = "MODULES"
        Else
            ' The cleared columns (K, Q, Z, R, D, N, X) are the ones CellMouseUp refuses on
            ' non-MODULES rows. S, H, C and U stay as they are because FILES rows may keep them.
            filesGridView.Rows(row).Cells("Type").Value = "FILES"
            'reset the module-only flags if changing to a file type
            Dim K As DataGridViewCheckBoxCell
            Dim Q As DataGridViewCheckBoxCell
            Dim Z As DataGridViewCheckBoxCell
            Dim S As DataGridViewCheckBoxCell
            Dim H As DataGridViewCheckBoxCell
            Dim C As DataGridViewCheckBoxCell
            Dim U As DataGridViewCheckBoxCell
            Dim R As DataGridViewCheckBoxCell
            Dim D As DataGridViewCheckBoxCell
            Dim N As DataGridViewCheckBoxCell
            Dim X As DataGridViewCheckBoxCell
            K = filesGridView.Rows(row).Cells("K")
            Q = filesGridView.Rows(row).Cells("Q")
            Z = filesGridView.Rows(row).Cells("Z")
            S = filesGridView.Rows(row).Cells("S")
            H = filesGridView.Rows(row).Cells("H")
            C = filesGridView.Rows(row).Cells("C")
            U = filesGridView.Rows(row).Cells("U")
            R = filesGridView.Rows(row).Cells("R")
            D = filesGridView.Rows(row).Cells("D")
            N = filesGridView.Rows(row).Cells("N")
            X = filesGridView.Rows(row).Cells("X")

            K.Value = False
            Q.Value = False
            Z.Value = False
            R.Value = False
            D.Value = False
            R.Value = False
            N.Value = False
            X.Value = False


        End If
        ' Rebuilt here as in CellMouseUp, so Flags drops the letters of the module-only boxes that
        ' were just cleared.
        Dim temp As String = ""

        For cindex As Integer = firstFlagCheckIndex To lastFlagCheckIndex
            Dim flagChk As DataGridViewCheckBoxCell = filesGridView.Rows(row).Cells(cindex)

            If flagChk.Value = True Then

                temp += filesGridView.Columns(cindex).HeaderText

            End If


        Next
        ' Put these flags as a string in flags
        filesGridView.Rows(row).Cells("Flags").Value = temp
        ' Moves focus off the grid once the Type value has been written.
        DummyControl.Focus()

    End Sub

    ''' <summary>
    ''' Computes where the context menu should appear for a right click. The point is stored, and
    ''' CellMouseUp shows the menu there.
    ''' </summary>
    Private Sub filesGridView_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles filesGridView.MouseDown
        If (filesGridView.Rows.Count = 0) Then Return

        ' Average height is the displayed rows' height over all rows. For example, 10 displayed
        ' rows of 22 px out of 20 rows gives 220 / 20 = 11. Clicks above that Y, near the column
        ' headers, are ignored.
        Dim avgRowHeight = filesGridView.Rows.GetRowsHeight(DataGridViewElementStates.Displayed) / filesGridView.Rows.Count
        If (e.Location.Y < avgRowHeight) Then Return

        ContextMenuStrip1.Dock = DockStyle.Top
        If (e.Button = MouseButtons.Right) Then

            ' Offsets the grid-relative click by the form and grid locations plus one row height.
            ' For example, a click at (40,60) with the form at (100,50), the grid at (10,30) and
            ' 22 px rows gives (150,162).
            Dim pos As Point = e.Location
            pos = pos + Me.Location
            pos = pos + filesGridView.Location
            pos = pos + New Point(0, filesGridView.Rows(0).Height)
            ContextMenuStrip1_Location = pos
            Exit Sub

        End If

    End Sub

    Private Sub filesGridView_RowHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)


    End Sub

    Private Sub MoveUPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveUPToolStripMenuItem.Click
        MoveRow("U")
    End Sub

    Private Sub MoveDownToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveDownToolStripMenuItem.Click
        MoveRow("D")
    End Sub


    Private Sub filesGridView_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles filesGridView.KeyPress

        If (filesGridView.Rows.Count = 0) Then Return

    End Sub

    Private Sub filesGridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles filesGridView.KeyDown

        If (filesGridView.Rows.Count = 0) Then Return


    End Sub


    ''' <summary>
    ''' Moves the selected row one place up ("U"/"u") or down ("D"/"d") by inserting a blank row,
    ''' copying Tag, cell back colours and values into it, then removing the original. Any other key
    ''' does nothing.
    ''' </summary>
    Private Sub MoveRow(ByVal key As Char)
        Dim index As Integer
        ' With no whole row selected, the row of the first selected cell is selected instead. With
        ' no selected cells at all, nothing moves.
        If (filesGridView.SelectedRows.Count = 0) Then

            If (filesGridView.SelectedCells.Count = 0) Then
                Return
            End If
            Dim row As Integer = filesGridView.SelectedCells(0).RowIndex
            filesGridView.Rows(row).Selected = True
        End If



        index = filesGridView.SelectedRows(0).Index

        Select Case key
            Case "U"c, "u"c
                If (index = 0) Then
                    Return


                End If
                ' Inserting at index-1 pushes the original row to index+1. For example, moving row
                ' 3 up inserts at 2, copies row 4 into 2 and removes 4, so the copy sits at 2 and
                ' the old row 2 is now 3.
                filesGridView.Rows.Insert(index - 1, New Object() {})
                filesGridView.Rows(index - 1).Tag = filesGridView.Rows(index + 1).Tag

                For i As Integer = 0 To filesGridView.ColumnCount - 1
                    filesGridView.Rows(index - 1).Cells(i).Style.BackColor = filesGridView.Rows(index + 1).Cells(i).Style.BackColor
                    filesGridView.Rows(index - 1).Cells(i).Value = filesGridView.Rows(index + 1).Cells(i).Value
                Next


                filesGridView.Rows.RemoveAt(index + 1)

                ' The loop bound is fixed at the starting count, and each pass deselects whatever
                ' is first in the selection. This empties the selection before the moved row is
                ' selected.
                For i As Integer = 0 To filesGridView.SelectedCells.Count - 1
                    filesGridView.SelectedCells(0).Selected = False
                Next
                For i As Integer = 0 To filesGridView.SelectedRows.Count - 1
                    filesGridView.SelectedRows(0).Selected = False
                Next
                filesGridView.Rows(index - 1).Selected = True
            Case "D"c, "d"c
                ' The last row cannot move down. Row 0 was already refused moving up above.
                If (index = filesGridView.Rows.Count - 1) Then
                    Return
                End If
                ' Inserting at index+2 leaves the original at index and its lower neighbour at
                ' index+1. For example, moving row 3 down inserts at 5, copies 3 into 5 and
                ' removes 3, leaving the copy at 4.
                filesGridView.Rows.Insert(index + 2, New Object() {})
                filesGridView.Rows(index + 2).Tag = filesGridView.Rows(index).Tag

                For i As Integer = 0 To filesGridView.ColumnCount - 1
                    filesGridView.Rows(index + 2).Cells(i).Style.BackColor = filesGridView.Rows(index).Cells(i).Style.BackColor
                    filesGridView.Rows(index + 2).Cells(i).Value = filesGridView.Rows(index).Cells(i).Value

                Next
                filesGridView.Rows.RemoveAt(index)

                For i As Integer = 0 To filesGridView.SelectedCells.Count - 1
                    filesGridView.SelectedCells(0).Selected = False
                Next
                For i As Integer = 0 To filesGridView.SelectedRows.Count - 1
                    filesGridView.SelectedRows(0).Selected = False
                Next
                filesGridView.Rows(index + 1).Selected = True

            Case Else


        End Select


    End Sub

    Private Sub TextBox1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseDoubleClick
        TextBox1.Hide()

    End Sub

    ''' <summary>
    ''' Runs on every keystroke in the name box: it stores the name in SubProjName and switches the
    ''' menus between the save-workspace set and the generate/publish/save set.
    ''' </summary>
    Private Sub txtProjName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProjName.TextChanged
        SubProjName = txtProjName.Text
        ' This item is disabled on every change, including when the name is valid. It then shows
        ' but stays disabled until other code enables it.
        PlaceDevelopmentComponentInCatalogToolStripMenuItem.Enabled = False

        If (Not IsNameValid()) Then
            ErrorProvider1.SetError(txtProjName, "Please enter a valid project name... At least 3 alpha chars and _")
            ToolStripMenuItem3.Visible = False
            GenerateToolStripMenuItem.Visible = False
            PlaceDevelopmentComponentInCatalogToolStripMenuItem.Visible = False
            PublishComponentTo3rdPartyToolStripMenuItem.Visible = False
            SSaveToolStripMenuItem.Visible = False
            SaveWorkspaceToolStripMenuItem.Visible = True
        Else
            ErrorProvider1.SetError(txtProjName, "")
            ToolStripMenuItem3.Visible = True
            GenerateToolStripMenuItem.Visible = True
            PlaceDevelopmentComponentInCatalogToolStripMenuItem.Visible = True
            PublishComponentTo3rdPartyToolStripMenuItem.Visible = True
            SSaveToolStripMenuItem.Visible = True
            SaveWorkspaceToolStripMenuItem.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Shared handler for the four metadata menu items. The sender picks which field to edit, and
    ''' the current value is prefilled in the InputBox.
    ''' </summary>
    Private Sub MetaData(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim val As String = ""
        Dim title As String = ""

        If (sender Is NameToolStripMenuItem1) Then
            val = txtProjName.Text
            title = "Project Name"
        ElseIf (sender Is DescriptionToolStripMenuItem1) Then
            val = Me.Description
            title = "Project Description"
        ElseIf (sender Is CommentToolStripMenuItem) Then
            val = Me.Comment
            title = "Project Comment"

        Else
            ' Any sender other than the name, description and comment items edits Vendor. Only the
            ' vendor item is wired to this path.
            val = Me.Vendor
            title = "Project Vendor"
        End If


        ' InputBox returns an empty string on Cancel, which keeps the chosen field as it is.
        val = InputBox("Enter a value for the " + title, title, val)
        If val = "" Then Return

        If (sender Is NameToolStripMenuItem1) Then
            ' Setting the text raises txtProjName_TextChanged, so SubProjName and the menu
            ' visibility follow the new name before writeMetadata checks it.
            txtProjName.Text = val
        ElseIf (sender Is (DescriptionToolStripMenuItem1)) Then
            Me.Description = val
        ElseIf (sender Is (CommentToolStripMenuItem)) Then
            Me.Comment = val

        Else
            Me.Vendor = val
        End If



        ' Every edit is pushed to frmCEDriverWiz.
        writeMetadata()

    End Sub

    ''' <summary>
    ''' Copies the wizard's project metadata into the frmCEDriverWiz instance. MetaData calls it
    ''' after each successful edit.
    ''' </summary>
    Private Sub writeMetadata()
        ' Only a valid name reaches the engine, which clears Temp\<name>: for "" the temp folder itself.
        If Not IsNameValid() Then Return
        frmCEDriverWiz.Project.Prefix = "XXX"
        ' txtProject is set before SetZipPwd and GetSources are called, and Project.Name is set
        ' only after they return.
        frmCEDriverWiz.txtProject.Text = txtProjName.Text 'HACK
        frmCEDriverWiz.SetZipPwd()
        frmCEDriverWiz.GetSources() 'HACK

        frmCEDriverWiz.Project.Name = txtProjName.Text
        frmCEDriverWiz.Project.Description = Description
        frmCEDriverWiz.Project.Comment = Comment
        frmCEDriverWiz.Project.Vendor = Vendor
        ' Dir is always the literal "%_ProjectDir%" text, not a real path.
        frmCEDriverWiz.Project.Dir = "%_ProjectDir%" ' Project_Directory
        frmCEDriverWiz.OSVersion = OSVersion


    End Sub


    ''' <summary>
    ''' The name, description, comment and vendor items all route here. MetaData tells them apart by
    ''' sender.
    ''' </summary>
    Private Sub NameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameToolStripMenuItem1.Click, DescriptionToolStripMenuItem1.Click, CommentToolStripMenuItem.Click, VendorToolStripMenuItem1.Click
        MetaData(sender, e)

    End Sub

    ''' <summary>
    ''' Lets the user pick files of the menu item's kind and adds a row for each: modules as
    ''' MODULES, the rest as FILES, in the image except for .reg files, whose entries DoReg merges.
    ''' </summary>
    Private Sub GetContent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModulesToolStripMenuItem.Click, ImagesToolStripMenuItem.Click, DocumentsToolStripMenuItem.Click, MediaToolStripMenuItem.Click, OtherToolStripMenuItem.Click, FromFlatReleaseDirToolStripMenuItem.Click, RegistryEntriesToolStripMenuItem.Click
        ' Only the filter differs between most menu items. FromFlatReleaseDir and the default case
        ' show all files.
        If sender Is ModulesToolStripMenuItem Then
            OpenFileDialog1.Filter = "Modules (*.dll;*.exe)|*.dll;*.exe"
        ElseIf sender Is ImagesToolStripMenuItem Then
            OpenFileDialog1.Filter = "Images (*.bmp;*.jpg;*.gif;*.png;*.ico)|*.bmp;*.jpg;*.gif;*.png;*.ico"
        ElseIf sender Is DocumentsToolStripMenuItem Then
            OpenFileDialog1.Filter = "Documents (*.txt;*.htm;*.html;*.xml;*.pdf;*.doc)|*.txt;*.htm;*.html;*.xml;*.pdf;*.doc"
        ElseIf sender Is MediaToolStripMenuItem Then
            OpenFileDialog1.Filter = "Media (*.wav;*.mp3;*.wma;*.wmv;*.avi)|*.wav;*.mp3;*.wma;*.wmv;*.avi"
        ElseIf sender Is RegistryEntriesToolStripMenuItem Then
            OpenFileDialog1.Filter = "Registry Entries (*.reg)|*.reg"
        Else
            OpenFileDialog1.Filter = "All files (*.*)|*.*"
        End If
        ' Only the flat-release item starts in FlatReleaseDir. The others pass "", which leaves
        ' the dialog to choose its own starting folder.
        OpenFileDialog1.InitialDirectory = If(sender Is FromFlatReleaseDirToolStripMenuItem, FlatReleaseDir, "")
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Multiselect = True
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Return

        For Each fileName As String In OpenFileDialog1.FileNames
            Dim row As DataGridViewRow = filesGridView.Rows(filesGridView.Rows.Add())
            For Each column As DataGridViewColumn In filesGridView.Columns
                ' Every check box starts as an explicit False rather than Nothing, which the Not
                ' and = True tests in the click handlers work with.
                If TypeOf column Is DataGridViewCheckBoxColumn Then row.Cells(column.Index).Value = False
            Next
            row.Cells("colFile").Value = System.IO.Path.GetFileName(fileName)
            row.Cells("Path").Value = fileName
            ' Only the Modules item creates MODULES rows. Files added any other way, including
            ' .dll or .exe picked via Other, start as FILES and refuse module-only flags until
            ' their Type is double-clicked.
            row.Cells("Type").Value = If(sender Is ModulesToolStripMenuItem, "MODULES", "FILES")
            ' New non-.reg rows start in the BIB, so their flag and MinShell boxes are clickable
            ' at once. .reg rows start outside it, matching the rule CellMouseUp enforces.
            row.Cells("colBib").Value = System.IO.Path.GetExtension(fileName).ToLower() <> ".reg"
            ' The combo cell starts at "None" and Flags starts at "", the same text the click
            ' handlers produce when no flag is checked.
            row.Cells("ShortcutFolder").Value = "None"
            row.Cells("Flags").Value = ""
        Next
        filesGridView.RefreshEdit()
    End Sub

    ''' <summary>
    ''' Removes every row, including any marked invalid, with no confirmation.
    ''' </summary>
    Private Sub ClearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem.Click
        filesGridView.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Removes the rows that CheckFilenamesForSpaces marked as invalid.
    ''' </summary>
    Private Sub RemoveHighlightedToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveHighlightedToolStripMenuItem1.Click
        ' Walks from the last row to the first so removing a row does not shift rows still to be
        ' visited. For example, with rows 1 and 3 marked, row 3 goes first and row 1 keeps its
        ' index.
        For x As Integer = filesGridView.Rows.Count - 1 To 0 Step -1
            ' Rows with no Tag are kept; only a Tag that is set and False is removed. MoveRow
            ' copies Tag, so the mark follows a moved row.
            If filesGridView.Rows(x).Tag IsNot Nothing AndAlso Not filesGridView.Rows(x).Tag Then
                filesGridView.Rows.RemoveAt(x)
            End If
        Next
    End Sub

    ''' <summary>
    ''' The web-link items reuse the frmCEDriverWiz handlers, passing the same sender and event
    ''' arguments through.
    ''' </summary>
    Private Sub WebAddressToClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebAddressToClipboardToolStripMenuItem.Click
        frmCEDriverWiz.WebAddressToClipboardToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub CEDriverWizWebToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CEDriverWizWebToolStripMenuItem.Click
        frmCEDriverWiz.CEDriverWizWebToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub CEDriverWizTemplatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CEDriverWizTemplatesToolStripMenuItem.Click
        frmCEDriverWiz.CEDriverWizTemplatesWebToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub JallabexcomWebToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JallabexcomWebToolStripMenuItem.Click
        frmCEDriverWiz.JallabexcomWebToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Shows the about box modally; the wizard waits until it is closed.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ContentAboutBox1.ShowDialog()
    End Sub

End Class
