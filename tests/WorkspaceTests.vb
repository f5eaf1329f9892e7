''' <summary>
''' Checks that a workspace saved, cleared and loaded again generates the same five component files
''' as before, and that starting a new workspace empties the grid and resets the details. Each test
''' drives the form through one Wizard inside a Using block.
''' </summary>
Public Class WorkspaceTests

    <Fact>
    Public Sub AnOpenedWorkspaceGeneratesWhatItsSaveDid()
        Using w As New Wizard()
            w.AddFiles(w.Form.ModulesToolStripMenuItem, "drv.dll")
            w.AddFiles(w.Form.DocumentsToolStripMenuItem, "doc.txt", "help.txt")
            w.ClickCell(0, "K")
            w.Form.filesGridView.Rows(0).Cells("ShortcutFolder").Value = "ProgramFiles\<Project>"
            w.Form.filesGridView.Rows(1).Cells("ShortcutFolder").Value = "Desktop"
            w.Form.filesGridView.Rows(2).Cells("UseOriginal").Value = True
            w.Click(w.Form.NameToolStripMenuItem1, "MyComp")
            w.Click(w.Form.VendorToolStripMenuItem1, "Acme")
            w.Click(w.Form.DescriptionToolStripMenuItem1, "Docs and a driver")
            w.Click(w.Form.ToolStripMenuItem6)
            w.Click(w.Form.GenerateToolStripMenuItem)
            ' The text read from these five files after the first Generate is the expected output
            ' for the reload below.
            Dim names = {"MyComp.bib", "MyComp.reg", "MyComp.dat", "MyComp.pbcxml", "PostLink.bat"}
            Dim generated = names.Select(Function(n) File.ReadAllText(w.ComponentFile(n))).ToList()

            w.Click(w.Form.SSaveToolStripMenuItem)
            w.Click(w.Form.NewWorkspaceToolStripMenuItem)
            ' The workspace file takes its name from the component name set before saving.
            w.Click(w.Form.LoadToolStripMenuItem, Path.Combine(w.OSDesign, "MyComp.workspace"))
            Assert.Equal("K", w.Cell(0, "Flags"))
            ' Leaving the first row's cell must keep what was loaded into it.
            w.Form.filesGridView.CurrentCell = w.Form.filesGridView.Rows(1).Cells("colFile")
            w.Click(w.Form.GenerateToolStripMenuItem, DialogResult.OK)

            ' Comparing whole lists also requires the five files to match in the same order.
            Assert.Equal(generated, names.Select(Function(n) File.ReadAllText(w.ComponentFile(n))))
        End Using
    End Sub

    <Fact>
    Public Sub NewWorkspaceEmptiesTheGridAndResetsTheDetails()
        Using w As New Wizard()
            w.AddFiles(w.Form.DocumentsToolStripMenuItem, "doc.txt")
            w.Click(w.Form.NameToolStripMenuItem1, "MyComp")
            ' This click checks ToolStripMenuItem5, so the asserts below show that the new
            ' workspace undoes it.
            w.Click(w.Form.ToolStripMenuItem5)

            w.Click(w.Form.NewWorkspaceToolStripMenuItem)

            Assert.Equal(0, w.Form.filesGridView.Rows.Count)
            Assert.Equal("MyProject", w.Form.txtProjName.Text)
            Assert.True(w.Form.ToolStripMenuItem4.Checked)
            Assert.False(w.Form.ToolStripMenuItem5.Checked)
        End Using
    End Sub

End Class
