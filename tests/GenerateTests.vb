''' <summary>
''' Checks that Generate writes the project, catalog, sources, .bib and .reg files and the copied
''' content into a folder named after the component. Also checks that Exit offers to generate first.
''' </summary>
Public Class GenerateTests

    <Fact>
    Public Sub GenerateWritesTheComponentIntoTheOSDesign()
        Using w As New Wizard()
            w.AddFiles(w.Form.ModulesToolStripMenuItem, "tool.dll")
            ' A name with two dots is copied like any other.
            w.AddFiles(w.Form.DocumentsToolStripMenuItem, "readme.txt", "map.region.txt")
            w.Form.txtProjName.Text = "MyComp"

            w.Click(w.Form.GenerateToolStripMenuItem)

            Assert.Contains("DisplayName=""MyComp""", File.ReadAllText(w.ComponentFile("MyComp.pbpxml")))
            Assert.Contains("<Title>MyComp</Title>", File.ReadAllText(w.ComponentFile("MyComp.pbcxml")))
            Assert.Contains("TARGETNAME=MyComp", File.ReadAllText(w.ComponentFile("sources")))
            Assert.True(File.Exists(w.ComponentFile("PostLink.bat")))
            Assert.True(File.Exists(w.ComponentFile("Resources/tool.dll")))
            Assert.True(File.Exists(w.ComponentFile("Resources/readme.txt")))
            Assert.True(File.Exists(w.ComponentFile("Resources/map.region.txt")))
            Dim bib = File.ReadAllText(w.ComponentFile("MyComp.bib"))
            ' The MODULES section, with its ;Name header line, comes before FILES in the .bib.
            Assert.Matches("MODULES[^;]*;Name[\s\S]*tool\.dll[\s\S]*FILES[\s\S]*readme\.txt", bib)
            Dim reg = File.ReadAllText(w.ComponentFile("MyComp.reg"))
            Assert.Contains(";#MyComp", reg)
            ' With no row ticked for MinShell, the .reg holds no MinShell\Menu key.
            Assert.DoesNotContain("MinShell\Menu", reg)
            Assert.True(w.Form.PlaceDevelopmentComponentInCatalogToolStripMenuItem.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ExitOffersToGenerateContentNotYetGenerated()
        Using w As New Wizard()
            w.AddFiles(w.Form.DocumentsToolStripMenuItem, "doc.txt")
            ' Yes with an invalid name generates nothing and keeps the window and the OS design.
            w.Form.txtProjName.Text = ""
            ' Answering Yes with an empty name generates nothing, and the window stays open.
            w.Click(w.Form.ExitToolStripMenuItem, DialogResult.Yes)
            Application.DoEvents()
            Assert.True(w.Form.Visible)
            Assert.True(File.Exists(Path.Combine(w.Content, "doc.txt")))

            w.Form.txtProjName.Text = "MyComp"
            w.Click(w.Form.ExitToolStripMenuItem, DialogResult.Yes)
            ' Takes the quit message that Exit posts, which would end the next test's first dialog.
            Application.DoEvents()

            ' The offer to generate is the dialog whose text starts with this.
            Assert.Contains(w.Seen, Function(s) s.StartsWith("The content files haven't been copied"))
            ' Yes with a valid name generates before exiting.
            Assert.True(File.Exists(w.ComponentFile("MyComp.bib")))
        End Using
    End Sub

End Class
