''' <summary>
''' Checks how picked files become grid rows, how row flags and checkboxes react to clicks, how rows
''' are removed, how the name is validated, and how details and the OS version reach the catalog.
''' AddFiles writes each file into the content folder and answers the file dialog with all the
''' names, quoted, in one string. Click queues the answers that its dialogs take in order.
''' </summary>
Public Class ContentTests

    <Fact>
    Public Sub GetContentAddsARowPerPickedFile()
        Using w As New Wizard()
            w.AddFiles(w.Form.ModulesToolStripMenuItem, "one.dll", "two.dll")
            w.AddFiles(w.Form.RegistryEntriesToolStripMenuItem, "keys.reg")
            w.AddFiles(w.Form.ImagesToolStripMenuItem, "logo.bmp")

            ' Rows come in pick order, and two names from one dialog give two rows.
            Assert.Equal({"one.dll", "two.dll", "keys.reg", "logo.bmp"}, Enumerable.Range(0, 4).Select(Function(r) w.Cell(r, "colFile")))
            ' Modules get type MODULES, while registry entries and images both get FILES.
            Assert.Equal({"MODULES", "MODULES", "FILES", "FILES"}, Enumerable.Range(0, 4).Select(Function(r) w.Cell(r, "Type")))
            ' Every row goes into the .bib except the .reg one.
            Assert.Equal({True, True, False, True}, Enumerable.Range(0, 4).Select(Function(r) CBool(w.Cell(r, "colBib"))))
            Assert.Equal(Path.Combine(w.Content, "keys.reg"), w.Cell(2, "Path"))
        End Using
    End Sub

    <Fact>
    Public Sub FlagsKeepTheirExclusionsAndTheRegRowStaysOutOfTheImage()
        Using w As New Wizard()
            w.AddFiles(w.Form.ModulesToolStripMenuItem, "drv.dll")
            w.AddFiles(w.Form.DocumentsToolStripMenuItem, "doc.txt")
            w.AddFiles(w.Form.RegistryEntriesToolStripMenuItem, "keys.reg")

            w.ClickCell(0, "K")
            w.ClickCell(0, "Q")
            w.ClickCell(0, "C")
            w.ClickCell(0, "U")
            ' The four clicks leave only Q and U set and K cleared, so a later flag can clear an
            ' earlier one.
            Assert.Equal("QU", w.Cell(0, "Flags"))
            Assert.False(CBool(w.Cell(0, "K")))

            ' Module-only flags do nothing on FILES, the others apply.
            w.ClickCell(1, "K")
            w.ClickCell(1, "H")
            Assert.Equal("H", w.Cell(1, "Flags"))

            ' Clicking the .bib box on the .reg row leaves it unchecked.
            w.ClickCell(2, "colBib")
            Assert.False(CBool(w.Cell(2, "colBib")))
        End Using
    End Sub

    <Fact>
    Public Sub RemoveHighlightedDropsTheRowsGenerateWarnedOfAndClearAllEmpties()
        Using w As New Wizard()
            w.AddFiles(w.Form.DocumentsToolStripMenuItem, "good.txt", "bad name.txt")
            ' Setting the text directly skips the name dialog.
            w.Form.txtProjName.Text = "MyComp"
            w.Click(w.Form.GenerateToolStripMenuItem)
            ' "bad name.txt" draws the warning. ComponentFile("") is the component folder, which
            ' Generate does not create in that case.
            Assert.Contains(w.Seen, Function(s) s.StartsWith("Filename/Path issues"))
            Assert.False(Directory.Exists(w.ComponentFile("")))

            ' Only the row that was warned of is dropped.
            w.Click(w.Form.RemoveHighlightedToolStripMenuItem1)
            Assert.Equal("good.txt", w.Cell(0, "colFile"))
            Assert.Equal(1, w.Form.filesGridView.Rows.Count)

            w.Click(w.Form.ClearToolStripMenuItem)
            Assert.Equal(0, w.Form.filesGridView.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub AnInvalidNameIsMarkedAndHidesGenerate()
        Using w As New Wizard()
            w.Click(w.Form.NameToolStripMenuItem1, "1x")
            ' The error text on txtProjName and the availability of Generate change together.
            Assert.NotEqual("", w.Form.ErrorProvider1.GetError(w.Form.txtProjName))
            Assert.False(w.Form.GenerateToolStripMenuItem.Available)

            w.Click(w.Form.NameToolStripMenuItem1, "My_Comp2")
            Assert.Equal("", w.Form.ErrorProvider1.GetError(w.Form.txtProjName))
            Assert.True(w.Form.GenerateToolStripMenuItem.Available)
        End Using
    End Sub

    <Fact>
    Public Sub DetailsAndOSVersionReachTheGeneratedFiles()
        Using w As New Wizard()
            w.AddFiles(w.Form.DocumentsToolStripMenuItem, "doc.txt")
            ' With an emptied name the details wait for a valid one, and the temp folder, where
            ' the content file lies, keeps its files.
            w.Form.txtProjName.Text = ""
            w.Click(w.Form.VendorToolStripMenuItem1, "Acme")
            Assert.True(File.Exists(Path.Combine(w.Content, "doc.txt")))
            w.Click(w.Form.NameToolStripMenuItem1, "MyComp")
            ' Cancelling the vendor dialog keeps Acme, which still reaches the catalog item.
            w.Click(w.Form.VendorToolStripMenuItem1, DialogResult.Cancel)
            w.Click(w.Form.DescriptionToolStripMenuItem1, "Adds the docs")
            w.Click(w.Form.CommentToolStripMenuItem, "First cut")
            ' The two OS version items act as a pair, and item 5 gives RequiredVersion 8.00.
            w.Click(w.Form.ToolStripMenuItem5)
            Assert.True(w.Form.ToolStripMenuItem5.Checked)
            Assert.False(w.Form.ToolStripMenuItem4.Checked)

            w.Click(w.Form.GenerateToolStripMenuItem)

            Dim catalog = File.ReadAllText(w.ComponentFile("MyComp.pbcxml"))
            Assert.Contains("RequiredVersion=""8.00""", catalog)
            Assert.Contains("Item:Acme:MyComp", catalog)
            Assert.Contains("<Description>Adds the docs</Description>", catalog)
            Assert.Contains("<Comment>First cut</Comment>", catalog)
        End Using
    End Sub

    <Fact>
    Public Sub HelpItemsPutTheirAddressesOnTheClipboardAndAboutShowsTheBuild()
        Using w As New Wizard()
            Dim addresses As New List(Of String)
            ' Each click puts one address on the clipboard, and it is read before the next click.
            For Each item In {w.Form.WebAddressToClipboardToolStripMenuItem, w.Form.CEDriverWizWebToolStripMenuItem, w.Form.CEDriverWizTemplatesToolStripMenuItem, w.Form.JallabexcomWebToolStripMenuItem}
                w.Click(item)
                addresses.Add(Clipboard.GetText())
            Next
            Assert.Equal({"http://componentwiz.example", "http://driverwiz.example", "http://driverwiztemplates.example", "http://www.devices-community.example"}, addresses)

            w.Click(w.Form.AboutToolStripMenuItem)
            ' The About dialog is answered and recorded in Seen with its caption and labels.
            Assert.Contains(w.Seen, Function(s) s.StartsWith("About CEComponentWiz") AndAlso s.Contains("Version 3.0.0"))
        End Using
    End Sub

End Class
