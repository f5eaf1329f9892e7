''' <summary>
''' Checks how shortcut folder styles turn into device locations, and what Generate, catalog
''' placement and publishing write. Each test works through a Wizard, which opens the window on a
''' temporary OS design folder and answers the dialogs that each click opens. Answers must be queued
''' with the click that raises their dialog.
''' </summary>
Public Class CatalogTests

    ''' <summary>
    ''' FindLocationStr maps only the leading folder style: slashes become backslashes, placeholders
    ''' such as &lt;Vendor&gt; stay unreplaced, and "None" gives an empty string.
    ''' </summary>
    <Theory>
    <InlineData("StartMenu/Programs/<Vendor>", "\Windows\LOC_PROGRAMS_DIR\<Vendor>")>
    <InlineData("ProgramFiles\<Vendor>\<Project>", "\LOC_PROGRAMFILES_DIR\<Vendor>\<Project>")>
    <InlineData("MyDocuments", "\LOC_MYDOCUMENTS_DIR")>
    <InlineData("Windows_Programs", "\Windows\LOC_PROGRAMS_DIR")>
    <InlineData("None", "")>
    Public Sub EachShortcutFolderStyleGivesItsLocation(ByVal folder As String, ByVal location As String)
        Assert.Equal(location, Localisation.FindLocationStr(folder))
    End Sub

    <Fact>
    Public Sub TheBareStartMenuNameGivesTheStartMenuFolder()
        ' The older mapping gives a literal folder name here, where FindLocationStr gives a LOC_
        ' token.
        Assert.Equal("\Windows\Start Menu", Localisation.LocaliseOld("StartMenu"))
    End Sub

    <Fact>
    Public Sub GenerateWritesShortcutsMinShellEntriesAndOriginalCopies()
        Using w As New Wizard()
            w.AddFiles(w.Form.ModulesToolStripMenuItem, "app.exe")
            w.AddFiles(w.Form.DocumentsToolStripMenuItem, "notes.txt")
            w.Click(w.Form.NameToolStripMenuItem1, "MyComp")
            w.Click(w.Form.VendorToolStripMenuItem1, "Acme")
            ' Rows follow pick order, so row 0 is app.exe and row 1 is notes.txt. The .dat checks
            ' show <Vendor> later resolving to Acme and <Project> to MyComp.
            w.Form.filesGridView.Rows(0).Cells("ShortcutFolder").Value = "StartMenu/Programs/<Vendor>"
            w.Form.filesGridView.Rows(1).Cells("ShortcutFolder").Value = "ProgramFiles\<Project>"
            ' Ticking MinShellAddApp on app.exe is what puts its Path entry into the .reg file.
            w.ClickCell(0, "MinShellAddApp")
            ' With UseOriginal set, PostLink.bat copies notes.txt from the path it was picked
            ' from, and no copy goes into Resources.
            w.Form.filesGridView.Rows(1).Cells("UseOriginal").Value = True

            w.Click(w.Form.GenerateToolStripMenuItem)

            Assert.Equal("16#\Windows\app.exe", File.ReadAllText(w.ComponentFile("Resources/app.lnk")))
            Assert.Equal("18#\Windows\notes.txt", File.ReadAllText(w.ComponentFile("Resources/notes.lnk")))
            Dim dat = File.ReadAllText(w.ComponentFile("MyComp.dat"))
            ' The vendor folder is created under the programs folder, and app.lnk is then placed
            ' in it.
            Assert.Contains("Directory(""\Windows\LOC_PROGRAMS_DIR""):-Directory(""Acme"")", dat)
            Assert.Contains("Directory(""\Windows\LOC_PROGRAMS_DIR\Acme""):-File(""app.lnk"", ""\Windows\app.lnk"")", dat)
            Assert.Contains("Directory(""\LOC_PROGRAMFILES_DIR\MyComp""):-File(""notes.lnk"", ""\Windows\notes.lnk"")", dat)
            Assert.Contains("$(_FLATRELEASEDIR)\notes.lnk", File.ReadAllText(w.ComponentFile("MyComp.bib")))
            Assert.Contains("""Path""=""\Windows\app.exe""", File.ReadAllText(w.ComponentFile("MyComp.reg")))
            Assert.Contains("copy """ & Path.Combine(w.Content, "notes.txt") & """", File.ReadAllText(w.ComponentFile("PostLink.bat")))
            Assert.False(File.Exists(w.ComponentFile("Resources/notes.txt")))
        End Using
    End Sub

    <Fact>
    Public Sub ReferenceInCatalogAndPublishWriteUnderWinceRoot()
        Using w As New Wizard()
            ' The root lies under the OS design folder, so Dispose removes it; it is not created
            ' until later in the test.
            Dim root = Path.Combine(w.OSDesign, "WINCE800")
            Wizard.Engine.WINCEROOT = root
            w.AddFiles(w.Form.DocumentsToolStripMenuItem, "doc.txt")
            w.Click(w.Form.NameToolStripMenuItem1, "MyComp")
            w.Click(w.Form.VendorToolStripMenuItem1, "Acme")
            w.Click(w.Form.ProjectToolStripMenuItem)
            ' Catalog placement stays disabled until a Generate has run.
            Assert.False(w.Form.PlaceDevelopmentComponentInCatalogToolStripMenuItem.Enabled)
            w.Click(w.Form.GenerateToolStripMenuItem)
            w.Click(w.Form.ProjectToolStripMenuItem)
            Assert.True(w.Form.PlaceDevelopmentComponentInCatalogToolStripMenuItem.Enabled)

            ' Without a WINCEROOT folder both are refused and nothing is written.
            w.Seen.Clear()
            w.Click(w.Form.PlaceDevelopmentComponentInCatalogToolStripMenuItem)
            w.Click(w.Form.PublishComponentTo3rdPartyToolStripMenuItem)
            ' Each refusal shows one dialog.
            Assert.Equal(2, w.Seen.Count)
            Assert.False(Directory.Exists(root))

            Directory.CreateDirectory(root)
            w.Click(w.Form.PlaceDevelopmentComponentInCatalogToolStripMenuItem)
            ' Catalog placement uses a folder named from the vendor, an underscore and the
            ' component name.
            Assert.True(File.Exists(Path.Combine(root, "3rdParty", "Acme_MyComp", "Catalog", "MyComp.pbcxml")))

            w.Click(w.Form.PublishComponentTo3rdPartyToolStripMenuItem)
            ' Publishing uses the name alone under 3rdParty and copies the project file, the
            ' catalog and the resources.
            Dim published = Path.Combine(root, "3rdParty", "MyComp")
            Assert.True(File.Exists(Path.Combine(published, "MyComp.pbpxml")))
            Assert.True(File.Exists(Path.Combine(published, "Catalog", "MyComp.pbcxml")))
            Assert.True(File.Exists(Path.Combine(published, "Resources", "doc.txt")))
            Assert.Contains("Then select from Third Party/Acme", Wizard.Engine.Prompt)
            ' After publishing, SubProjDir again points at the OS design folder.
            Assert.Equal(w.OSDesign, frmCEContentWiz.SubProjDir)
        End Using
    End Sub

End Class
