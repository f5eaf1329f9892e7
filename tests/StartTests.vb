Public Class StartTests

    <Fact>
    Public Sub StartWithAnOSDesignUnpacksTheTemplates()
        Dim name = "Start" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim osDesign = Path.Combine(Path.GetTempPath(), name)
        Dim templates = Path.Combine(Path.GetTempPath(), name, "ContentWizApp")
        Directory.CreateDirectory(osDesign)
        Dim program = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CEDriverWiz.exe")

        Using started = Process.Start(New ProcessStartInfo("sh", "-c ""exec mono '" & program & "' " & name & ".pbxml " & osDesign & "/""") With {.UseShellExecute = False})
            Dim waited = Stopwatch.StartNew()
            Do Until File.Exists(Path.Combine(templates, "StreamDriver.pbpxml")) OrElse waited.Elapsed.TotalSeconds > 60 OrElse started.HasExited
                Threading.Thread.Sleep(200)
            Loop
            Assert.False(started.HasExited)
            started.Kill()
        End Using

        Assert.True(File.Exists(Path.Combine(templates, "StreamDriver.pbcxml")))
        Directory.Delete(Path.Combine(Path.GetTempPath(), name), True)
    End Sub

End Class
