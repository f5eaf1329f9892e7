Imports System.IO

Partial Public Class frmCEContentWiz
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes, for each row whose Shortcut Folder names a folder, a shortcut to \Windows\&lt;file&gt;
    ''' into Resources, and SubProjName.dat, which creates those folders at run time and places the
    ''' shortcuts in them. The shortcut takes the name that DoBib lists.
    ''' </summary>
    Private Sub DoShortcuts()
        Dim Content As String = ""
        For i As Integer = 0 To filesGridView.Rows.Count - 1
            Dim loc As String = ShortcutLocation(i)
            If loc = "" Then Continue For
            Dim filenm As String = Trim(filesGridView.Rows(i).Cells("colFile").Value)
            Dim lnk As String = filenm.Split(".")(0) & ".lnk"
            Dim target As String = "\Windows\" & filenm
            File.WriteAllText(SubProjDir & "\" & SubProjName & "\" & ResourcesDir & "\" & lnk, target.Length & "#" & target)

            Dim parent As String = ""
            For Each folder As String In loc.Split("\"c).Where(Function(f) f <> "")
                Dim line As String = If(parent = "", "root", "Directory(""" & parent & """)") & ":-Directory(""" & folder & """)" & vbCrLf
                If Not Content.Contains(line) Then Content &= line
                parent &= "\" & folder
            Next
            Content &= "Directory(""" & loc & """):-File(""" & lnk & """, ""\Windows\" & lnk & """)" & vbCrLf
        Next
        File.WriteAllText(SubProjDir & "\" & SubProjName & "\" & SubProjName & ".dat", Content)
    End Sub

    ''' <summary>
    ''' Sets MinShellMenuRegistryEntries, which DoReg writes: an entry naming the image path of each
    ''' app whose "Include app Compact13 Minshell Menu" box is checked.
    ''' </summary>
    Private Sub DoMinShellEntries()
        MinShellMenuRegistryEntries = ""
        For i As Integer = 0 To filesGridView.Rows.Count - 1
            If filesGridView.Rows(i).Cells("MinShellAddApp").Value = True Then
                Dim filenm As String = Trim(filesGridView.Rows(i).Cells("colFile").Value)
                MinShellMenuRegistryEntries &= "[HKEY_LOCAL_MACHINE\Software\Microsoft\MinShell\Menu\" & filenm.Split(".")(0) & "]" & vbCrLf & _
                                               """Path""=""\Windows\" & filenm & """" & vbCrLf
            End If
        Next
    End Sub

    Private Sub ProjectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProjectToolStripMenuItem.Click
        Dim component As String = SubProjDir & "\" & SubProjName & "\" & SubProjName
        PlaceDevelopmentComponentInCatalogToolStripMenuItem.Enabled = File.Exists(component & ".pbcxml") And File.Exists(component & ".pbpxml")
    End Sub

    ''' <summary>
    ''' Copies the generated catalog file to WINCEROOT\3rdParty\Vendor_Name\Catalog.
    ''' </summary>
    Private Sub PlaceDevelopmentComponentInCatalogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaceDevelopmentComponentInCatalogToolStripMenuItem.Click
        Dim DestinationDir As String = frmCEDriverWiz.Do3rdPartyDir(Vendor & "_" & SubProjName)
        If DestinationDir <> "" Then
            File.Copy(SubProjDir & "\" & SubProjName & "\" & SubProjName & ".pbcxml", DestinationDir & "\" & SubProjName & ".pbcxml", True)
        End If
    End Sub

    ''' <summary>
    ''' Generates the component under WINCEROOT\3rdParty instead of the OS design folder.
    ''' </summary>
    Private Sub PublishComponentTo3rdPartyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PublishComponentTo3rdPartyToolStripMenuItem.Click
        Dim WINCEROOT As String = frmCEDriverWiz.WINCEROOT
        If Not Directory.Exists(WINCEROOT) Then
            MessageBox.Show("WINCEROOT: " & WINCEROOT & " Doesn't exist." & vbCrLf & "Aborting action", "CEDriverWiz", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        Dim OSDesignDir As String = SubProjDir
        SubProjDir = WINCEROOT & "\3rdParty"
        frmCEDriverWiz.txtLocation.Text = SubProjDir
        Try
            GenerateToolStripMenuItem_Click(sender, e)
        Finally
            SubProjDir = OSDesignDir
            frmCEDriverWiz.txtLocation.Text = OSDesignDir
        End Try
    End Sub

    Private Sub NewWorkspaceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewWorkspaceToolStripMenuItem.Click
        Reset()
    End Sub

    ''' <summary>
    ''' Writes the component details as Name=value lines and each grid row as a Row= line of its
    ''' cell values, tab-separated in column order, to SubProjName.workspace in the OS design folder.
    ''' </summary>
    Private Sub SSaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SSaveToolStripMenuItem.Click
        Dim lines As New List(Of String) From {"Name=" & txtProjName.Text, "Description=" & Description, "Comment=" & Comment, "Vendor=" & Vendor, "OSVersion=" & OSVersion}
        For Each row As DataGridViewRow In filesGridView.Rows
            lines.Add("Row=" & String.Join(vbTab, row.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value))))
        Next
        Dim filename As String = ProjectDir & "\" & SubProjName & ".workspace"
        File.WriteAllLines(filename, lines)
        MessageBox.Show("Workspace saved in " & filename, "CEComponentWiz", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Restores the details and the rows from a file that Save Workspace wrote.
    ''' </summary>
    Private Sub LoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadToolStripMenuItem.Click
        OpenFileDialog1.Filter = "Workspace (*.workspace)|*.workspace"
        OpenFileDialog1.InitialDirectory = ProjectDir
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Multiselect = False
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Return

        Reset()
        For Each line As String In File.ReadAllLines(OpenFileDialog1.FileName)
            Dim value As String = line.Substring(line.IndexOf("=") + 1)
            Select Case line.Substring(0, line.IndexOf("="))
                Case "Name"
                    txtProjName.Text = value
                Case "Description"
                    Description = value
                Case "Comment"
                    Comment = value
                Case "Vendor"
                    Vendor = value
                Case "OSVersion"
                    For Each item As ToolStripMenuItem In OSVersionToolStripMenuItem1.DropDownItems
                        If item.Text.Replace("&", "") = value Then OSVersionToolStripMenuItem_Click(item, e)
                    Next
                Case "Row"
                    Dim values() As String = value.Split(vbTab)
                    Dim row As DataGridViewRow = filesGridView.Rows(filesGridView.Rows.Add())
                    For c As Integer = 0 To values.Length - 1
                        If values(c) = "" Then Continue For
                        row.Cells(c).Value = If(TypeOf filesGridView.Columns(c) Is DataGridViewCheckBoxColumn, CObj(CBool(values(c))), values(c))
                    Next
            End Select
        Next
        filesGridView.RefreshEdit()
    End Sub

End Class
