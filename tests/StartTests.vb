Public Class StartTests

    <Fact>
    Public Sub StartWithAnOSDesignUnpacksTheTemplates()
        Dim name = "Start" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim osDesign = Path.Combine(Path.GetTempPath(), name)
        Dim templates = Path.Combine(osDesign, "ContentWizApp")
        Directory.CreateDirectory(osDesign)
        Dim program = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CEDriverWiz.exe")
        Dim running = False
        ' This process opens its X connection first: one opened just after the started program
        ' was killed has been seen refused, and every window test in the process would then fail.
        Call New Form().Dispose()

        ' The X server now and then refuses a new client at once; such a start is tried again.
        For attempt = 1 To 3
            Using started = Process.Start(New ProcessStartInfo("sh", "-c ""exec mono '" & program & "' " & name & ".pbxml " & osDesign & "/""") With {.UseShellExecute = False})
                Dim waited = Stopwatch.StartNew()
                Do Until File.Exists(Path.Combine(templates, "StreamDriver.pbpxml")) OrElse waited.Elapsed.TotalSeconds > 60 OrElse started.HasExited
                    Threading.Thread.Sleep(200)
                Loop
                running = Not started.HasExited
                If running Then
                    started.Kill()
                    started.WaitForExit()
                    Exit For
                End If
            End Using
        Next

        Assert.True(running)
        Assert.True(File.Exists(Path.Combine(templates, "StreamDriver.pbcxml")))
        Directory.Delete(osDesign, True)
    End Sub

    <Fact>
    Public Sub StartWithoutAnOSDesignOrEnvironmentTakesTheDefaults()
        Using w As New Wizard()
            Environment.SetEnvironmentVariable("PBWORKSPACE", Nothing)
            Environment.SetEnvironmentVariable("_WINCEROOT", Nothing)
            Wizard.Engine.txtProject.Text = ""
            Wizard.Engine.EnvInit()
            Assert.Equal("Test", Wizard.Engine.txtProject.Text)
            Assert.True(Wizard.Engine.radC7.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub TheEngineOpensTheContentWindowModally()
        Using w As New Wizard()
            w.Click(Wizard.Engine.cmdFileWiz, DialogResult.Cancel)
            Wizard.Engine.Timer2.Stop()
            Wizard.Engine.Hide()
            Assert.Contains(w.Seen, Function(s) s.StartsWith("CEComponentWiz"))
            Assert.True(Wizard.Engine.Button3.Enabled)
        End Using
    End Sub

End Class
