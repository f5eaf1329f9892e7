' Generates stream-driver subprojects from template folders unpacked into Temp\txtProject, copying
' each template file through WriteSegments, which substitutes tokens and keeps or drops tagged
' code blocks. The subproject button handlers pass a template folder to DoProjects. DoAll_Click
' runs the checked ones in a fixed order, stops starting new ones once ProjectAborted is set, then
' writes the dirs file, offers to append the driver's BIB and REG text to the OSDesign files, and
' reports. The template archive is expanded by ExpandZip and deleted when the form closes. The
' rest covers input checks, the splash and timers, saving and restoring the form fields, and
' copying catalog files into a 3rdParty folder.
Imports System.IO
Imports System.Text.RegularExpressions


Partial Public Class frmCEDriverWiz
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds txtLocation\streamName\dirs from the unpacked dirs template, replacing %StreamDriver%
    ''' with the stream name. Running it again overwrites the earlier dirs file.
    ''' </summary>
    Public Sub DoDirs()
        streamName = txtStreamName.Text
        Dim DirReadFile As String
        Dim DirDestFile As String
        Dim SourceStream As String
        Dim TempStream As String
        Dim LastLine As String = ""

        SourceStream = txtLocation.Text & "\" & streamName
        TempStream = My.Computer.FileSystem.SpecialDirectories.Temp & "\" & txtProject.Text
        DirReadFile = TempStream & "\" & "dirs"
        DirDestFile = SourceStream & "\" & "dirs"

        ' The stream folder may not exist yet, for instance when no subproject was written into
        ' it, and StreamWriter needs the folder to exist.
        If Not My.Computer.FileSystem.DirectoryExists(SourceStream) Then
            My.Computer.FileSystem.CreateDirectory(SourceStream)
        End If

        Using sw As StreamWriter = New StreamWriter(DirDestFile)
            Using sr As StreamReader = New StreamReader(DirReadFile)
                ' Goes through WriteSegments, so tagged blocks in the dirs template follow the
                ' same code-segment options as the project files.
                WriteSegments(sr, sw, Function(line) line.Replace("%StreamDriver%", streamName))
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Writes the template lines of sr to sw, each changed by Convert. Tagged blocks are kept or
    ''' dropped according to the code-segment options, and lines holding IGNORE_LINE are dropped.
    ''' </summary>
    Private Sub WriteSegments(ByVal sr As StreamReader, ByVal sw As StreamWriter, ByVal Convert As Func(Of String, String))
        ' The stack holds indexes into CodeSegments for the open tagged blocks, innermost on top.
        ' The -1 at the bottom means "not inside any block", so Peek never runs on an empty stack.
        Dim stackIndexes As New Stack(Of Integer)
        Dim stackLocation As Integer
        stackIndexes.Push(-1)
        stackLocation = -1
        ' ReDim gives CodeSegments.Count + 1 slots, all False, so every call starts with no block
        ' marked open, even after a template that ended inside a block.
        ReDim InCodeFlags(CodeSegments.Count)
        Dim dirsline As String
        While (Not sr.EndOfStream)
            ' Convert runs before any tag test, so tags are matched in the text after token
            ' substitution.
            dirsline = Convert(sr.ReadLine())
            Dim needSkip As Boolean = False
            ' Inside a block, only the innermost block's checkbox is tested. An unchecked block
            ' drops every line up to its closing tag, including any tags nested inside it, because
            ' those lines never reach the opening-tag test below.
            If stackIndexes.Peek <> -1 Then
                If InCodeFlags(stackIndexes.Peek) = True And CodeSegmentIsChecked(CodeSegments(stackIndexes.Peek)) = False Then
                    needSkip = True
                End If
                If InStr(dirsline, "<") > 0 And InStr(dirsline, ">") > 0 Then
                    If InStr(dirsline, "<") < InStr(dirsline, ">") Then
                        ' Only the closing tag of the innermost open block is recognised here. The
                        ' tag line itself is never written out.
                        If InStr(dirsline, "</" & CodeSegments(stackIndexes.Peek) & ">") > 0 Then
                            InCodeFlags(stackIndexes.Peek) = False
                            ' The top is not -1 on this path, so the stack holds at least the
                            ' sentinel and one index, and after the pop it still holds the
                            ' sentinel.
                            If stackIndexes.Count > 0 Then stackIndexes.Pop()
                            stackLocation = stackIndexes.Peek()
                            needSkip = True
                        End If
                    End If
                End If

            End If
            If needSkip = False Then
                If InStr(dirsline, "<") > 0 And InStr(dirsline, ">") > 0 Then
                    If InStr(dirsline, "<") < InStr(dirsline, ">") Then
                        For i = 0 To CodeSegments.Count - 1
                            ' A closing tag such as "</A>" contains "A>" but not "<A>", so it
                            ' fails the second test and is never taken for an opening tag.
                            If InStr(dirsline, CodeSegments(i) & ">") > 0 Then
                                If InStr(dirsline, "<" & CodeSegments(i) & ">") > 0 Then
                                    ' Opening a block pushes its index whether or not its box is
                                    ' checked. Only the next lines check the box. Example with
                                    ' CodeSegments = {"A"} and A unchecked: "<A>" pushes 0 and is
                                    ' dropped, the body lines are dropped, and "</A>" pops back to
                                    ' -1 and is dropped.
                                    InCodeFlags(i) = True
                                    needSkip = True
                                    stackIndexes.Push(i)
                                    stackLocation = i
                                End If
                            End If
                        Next

                    End If
                End If

                ' Lines that pass every block test are still dropped when they contain the
                ' IGNORE_LINE marker.
                If needSkip = False And Not dirsline.Contains(IGNORE_LINE) Then
                    sw.WriteLine(dirsline)
                End If

            End If
        End While

    End Sub

    ''' <summary>
    ''' Creates the subproject from the template folder Temp\txtProject\ProjectSourceDir. The
    ''' content template goes straight into Project.StreamDir, any other into its own folder there,
    ''' named with the stream name in place of OldStream. Returns False when ProjectAborted is set.
    ''' </summary>
    Private Function DoProject(ByVal ProjectSourceDir As String) As Boolean
        ' The source folder is the unpacked template folder, so the archive must already be
        ' expanded into Temp\txtProject before this runs.
        Dim SourceDir As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\" & txtProject.Text & "\" & ProjectSourceDir
        Dim DestinationDir As String = Project.StreamDir

        ' Any other template folder gets its own subfolder, whose name has streamName in place of
        ' each OldStream.
        If ProjectSourceDir <> ContentWizDir Then
            DestinationDir = DestinationDir & "\" & ProjectSourceDir.Replace(OldStream, streamName)
        End If
        If Not Directory.Exists(SourceDir) Then
            MessageBox.Show("Template folder not found: " & SourceDir, "CEDriverWiz", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ProjectAborted = True
            Return False
        End If
        ' Project.SubDir and SubProjectList are updated before any file is copied, so a folder
        ' that later fails to copy is still listed.
        Project.SubDir = DestinationDir
        SubProjectList = SubProjectList & DestinationDir & vbCrLf

        Try
            Directory.CreateDirectory(DestinationDir)
            ' Only the files directly in the template folder are copied; subfolders are not
            ' walked. Target files that already exist are overwritten.
            For Each SourceFile As FileInfo In New DirectoryInfo(SourceDir).GetFiles()
                Using sr As StreamReader = New StreamReader(SourceFile.FullName)
                    Using sw As StreamWriter = New StreamWriter(DestinationDir & "\" & SourceFile.Name.Replace(OldStream, streamName))
                        WriteSegments(sr, sw, AddressOf ConvertLine)
                    End Using
                End Using
            Next
        Catch ex As Exception
            MessageBox.Show("Creating " & DestinationDir & " failed." & vbCrLf & ex.Message, "CEDriverWiz", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ProjectAborted = True
            Return False
        End Try

        ' For a destination path containing "3rdParty", the streamName.pbcxml just written is
        ' moved into a Catalog subfolder.
        If DestinationDir.Contains("3rdParty") Then MoveCatalogFile(streamName, DestinationDir)
        Return True
    End Function

    ''' <summary>
    ''' Puts the project's names and details in place of the template's tokens.
    ''' </summary>
    Private Function ConvertLine(ByVal line As String) As String
        ' The replacements run in this order, so each later token is searched for in text that
        ' already carries the earlier substitutions.
        Return line.Replace(OldStream, streamName).Replace(OldPrefix, txtStreamPrefix.Text) _
            .Replace("%_VENDOR%", Project.Vendor).Replace("%_DESCRIPTION%", Project.Description) _
            .Replace("%_COMMENT%", Project.Comment).Replace("%_OSVERSION%", OSVersion)
    End Function

    ''' <summary>
    ''' The subproject handlers clear ProjectIsOneDeep and then hand DoProjects the template folder
    ''' for that kind of subproject. DoAll_Click calls them directly with Nothing arguments.
    ''' </summary>
    Private Sub cmdCreateDriver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDriver.Click
        '04/15/2011
        ProjectIsOneDeep = False
        DoProjects(DriverSourceDir)

    End Sub

    Private Sub cmdUserMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUserMode.Click
        '04/15/2011
        ProjectIsOneDeep = False
        DoProjects(UserModeSourceDir)

    End Sub

    Private Sub cmdKernelMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDynamicLoad.Click
        DoProjects(KernelModeSourceDir)
    End Sub

    Private Sub cmdBasicTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBasicTest.Click
        '04/15/2011
        ProjectIsOneDeep = False
        DoProjects(BasicAppSourceDir)

    End Sub

    Private Sub cmdTestApp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestApp.Click
        '04/15/2011
        ProjectIsOneDeep = False
        DoProjects(TestAppSourceDir)

    End Sub

    Private Sub cmdSimpleIOCTLs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIOCTLs.Click
        '04/15/2011
        ProjectIsOneDeep = False
        DoProjects(IOCTLsSourceDir)

    End Sub

    Private Sub cmdPowerIOCTLs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPowerIOCTLs.Click
        '04/15/2011
        ProjectIsOneDeep = False
        ' The button caption picks the template: this exact text selects the power IOCTLs
        ' template, and any other text selects the power-state template.
        If cmdPowerIOCTLs.Text = "Create Test Power IOCTLs Subproject" Then
            DoProjects(PowerIOCTLsSourceDir)
        Else
            DoProjects(GetPowerStateSourceDir)
        End If

    End Sub

    Private Sub cmdUnload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnload.Click
        '04/15/2011
        ProjectIsOneDeep = False
        DoProjects(UnloadSourceDir)

    End Sub

    ''' <summary>
    ''' Runs the checked subproject handlers in a fixed order, moving the progress bar up by 11
    ''' after each one. Once ProjectAborted is set, no further handlers start and the summary is
    ''' skipped.
    ''' </summary>
    Private Sub DoAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAll.Click
        doingAll = True
        dosame = False
        ToolStripStatusLabel1.Text = "Busy"
        SubProjectList = ""
        ToolStripProgressBar1.Value = 0

        ' This check leaves out chkTestPowerIOCTLs, so the power test alone still counts as
        ' nothing selected.
        If Not chkDriver.Checked And Not chkSimpleTest.Checked And Not chkTestApp.Checked And _
                       Not chkUserMode.Checked And Not chkReload.Checked And Not chkUnloadDriver.Checked And Not chkTestIOCTLs.Checked Then
            MsgBox("No SubProjects selected", MsgBoxStyle.Exclamation, "CEDriverWiz: " & txtStreamName.Text)
            Return
        End If

        If chkDriver.Checked Then cmdCreateDriver_Click(Nothing, Nothing)
        ToolStripProgressBar1.Value = 11
        If Not ProjectAborted AndAlso chkSimpleTest.Checked Then cmdBasicTest_Click(Nothing, Nothing)
        ToolStripProgressBar1.Value = 22
        If Not ProjectAborted AndAlso chkTestApp.Checked Then cmdTestApp_Click(Nothing, Nothing)
        ToolStripProgressBar1.Value = 33
        If Not ProjectAborted AndAlso chkUserMode.Checked Then cmdUserMode_Click(Nothing, Nothing)
        ToolStripProgressBar1.Value = 44
        If Not ProjectAborted AndAlso chkReload.Checked Then cmdKernelMode_Click(Nothing, Nothing)
        ToolStripProgressBar1.Value = 55
        If Not ProjectAborted AndAlso chkUnloadDriver.Checked Then cmdUnload_Click(Nothing, Nothing)
        ToolStripProgressBar1.Value = 66
        If Not ProjectAborted AndAlso chkTestIOCTLs.Checked Then cmdSimpleIOCTLs_Click(Nothing, Nothing)
        ToolStripProgressBar1.Value = 77
        If Not ProjectAborted AndAlso chkTestPowerIOCTLs.Checked Then cmdPowerIOCTLs_Click(Nothing, Nothing)
        ToolStripProgressBar1.Value = 88

        doingAll = False

        ' Returns before DoDirs, so an aborted run writes no dirs file and no BIB or REG text.
        If ProjectAborted Then
            ToolStripProgressBar1.Value = 0
            Return
        End If

        Dim AllSelected As Boolean
        ' AllSelected needs the same seven boxes as the check above; the power IOCTLs box is not
        ' part of it.
        AllSelected = chkDriver.Checked And chkSimpleTest.Checked And chkTestApp.Checked And _
                    chkUserMode.Checked And chkReload.Checked And chkUnloadDriver.Checked And chkTestIOCTLs.Checked

        Dim secondLine As String
        Dim result As DialogResult
        Dim BIB As String
        Dim REG As String
        Dim driver_path As String
        Dim LocationOfBib_Reg As String
        Dim BIBFile As String
        Dim REGFile As String
        Dim os_BIBFile As String
        Dim os_REGFile As String

        ' The dirs file is written only after all chosen subprojects exist, and only in a run
        ' through this handler.
        DoDirs()

        secondLine = "Multiple SubProjects created."

        secondLine = secondLine & vbCrLf & vbCrLf & "Created for Stream Driver: " & txtStreamName.Text

        secondLine = secondLine & vbCrLf & "Created in subdirectories of : " & txtLocation.Text & _
                    "\" & Project.Name

        secondLine = secondLine & vbCrLf & vbCrLf & "Projects created: "
        secondLine = secondLine + vbCrLf & SubProjectList


        secondLine = secondLine + vbCrLf & "Individually add each project to the Windows CE project as an Existing SubProject."
        secondLine = secondLine + vbCrLf & "OR"
        secondLine = secondLine + vbCrLf & "Add them as one DIRS & SOURCES Project."
        secondLine = secondLine + vbCrLf & "Select the dirs project file in " & txtLocation.Text & "\" & txtStreamName.Text

        If AllSelected Then
            secondLine = secondLine + vbCrLf & "OR"
            secondLine = secondLine + vbCrLf & "Copy the development projects' catalog file to 3rdParty folder and so show all subprojects in the catalog."
            secondLine = secondLine + vbCrLf & "And then separately enable the driver and subprojects from under Third Party"
            secondLine = secondLine + vbCrLf & "OR"
            secondLine = secondLine + vbCrLf & "You can PUBLISH the driver (only) and its project into 3rdParty folder"
            secondLine = secondLine + vbCrLf & "Just the driver is available in the catalog in this manner."
            secondLine = secondLine + vbCrLf & "The driver project is then available for other projects."
            ' Both branches enable publishing the driver to the catalog. Only the all-selected
            ' branch also enables showing the development projects in the catalog.
            PublishToolStripMenuItem.Enabled = True
            ShowowDevProjsInCatalogToolStripMenuItem.Enabled = True
            PublishDriverToCatalog_ToolStripMenuItem.Enabled = True
        Else
            PublishToolStripMenuItem.Enabled = True
            PublishDriverToCatalog_ToolStripMenuItem.Enabled = True
            If chkDriver.Checked Then
                secondLine = secondLine + vbCrLf & "OR"
                secondLine = secondLine + vbCrLf & "You can PUBLISH the driver (only) and its project into 3rdParty folder"
                secondLine = secondLine + vbCrLf & "Just the driver is available in the catalog in this manner."
                secondLine = secondLine + vbCrLf & "The driver project is then available for other projects."
                PublishToolStripMenuItem.Enabled = True
            End If
        End If

        If chkDriver.Checked Then

            ' The BIB and REG append is offered only when the driver subproject was built and
            ' loading at startup is checked.
            If chkLoadAtStartUp.Checked Then

                result = MessageBox.Show("Append driver subproject BIB and REG files to OSDesign BIB and REG files?", "CEDriverWiz", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
                If result = DialogResult.OK Then

                    Try


                        ' This is the folder DoProject writes the driver template into:
                        ' txtLocation\stream\stream_Driver.
                        driver_path = txtLocation.Text & "\" & txtStreamName.Text & "\" & _
                                    txtStreamName.Text & "_Driver"

                        LocationOfBib_Reg = txtLocation.Text

                        os_BIBFile = LocationOfBib_Reg & "\OSDesign.BIB"
                        os_REGFile = LocationOfBib_Reg & "\OSDesign.REG"

                        BIBFile = driver_path & "\" & streamName & ".BIB"
                        REGFile = driver_path & "\" & streamName & ".REG"

                        BIB = ""

                        Using sr As StreamReader = New StreamReader(BIBFile)
                            BIB = sr.ReadToEnd()
                        End Using

                        ' The True argument opens OSDesign.BIB for appending. Each confirmed run
                        ' adds the driver text again, and RemoveBIBREG_OSDesignEntries removes
                        ' every copy of it.
                        Using sw As StreamWriter = New StreamWriter(os_BIBFile, True)
                            sw.Write(BIB)
                        End Using

                        REG = ""
                        Using sr As StreamReader = New StreamReader(REGFile)
                            REG = sr.ReadToEnd()
                        End Using

                        Using sw As StreamWriter = New StreamWriter(os_REGFile, True)
                            sw.Write(REG)
                        End Using

                    Catch ex As Exception

                        ' A failure between the two appends can leave the BIB text added and the
                        ' REG text not.
                        MessageBox.Show("Error appending driver subproject BIB and REG files to OSDesign BIB and REG files.", "CEDriverWiz", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

                End If
            End If
        End If


        ToolStripProgressBar1.Value = 100

        MsgBox(secondLine, MsgBoxStyle.Information, "CEDContentWiz: " & txtStreamName.Text)
        ToolStripProgressBar1.Value = 0
        ToolStripStatusLabel1.Text = "Done"

    End Sub

    ''' <summary>
    ''' Undoes the append in DoAll_Click. It deletes every occurrence of the driver's whole BIB text
    ''' from OSDesign.BIB, and of the whole REG text from OSDesign.REG. The OSDesign file must hold
    ''' that text exactly, so a driver file edited after appending removes nothing. Returns False if
    ''' either part is skipped or fails.
    ''' </summary>
    Private Function RemoveBIBREG_OSDesignEntries() As Boolean
        RemoveBIBREG_OSDesignEntries = True

        Dim BIBFile As String
        Dim REGFile As String
        Dim OS_BIBFile As String
        Dim OS_REGFile As String

        Dim Driver_path As String
        Dim LocationOfBib_Reg As String
        Try
            Driver_path = txtLocation.Text & "\" & txtStreamName.Text & "\" & _
                                txtStreamName.Text & "_Driver"

            LocationOfBib_Reg = txtLocation.Text

            OS_BIBFile = LocationOfBib_Reg & "\OSDesign.BIB"
            OS_REGFile = LocationOfBib_Reg & "\OSDesign.REG"

            BIBFile = Driver_path & "\" & streamName & ".BIB"
            REGFile = Driver_path & "\" & streamName & ".REG"

            ' The folder check aborts the whole removal. The per-file checks below skip only their
            ' own file.
            If Not Directory.Exists(LocationOfBib_Reg) Or Not Directory.Exists(Driver_path) Then
                MessageBox.Show("OS project folder or the stream driver " & txtStreamName.Text & " subproject doesn't exist." & vbCrLf & vbCrLf & "Aborting removal of BIB and REG entries in the OSDesign files", "CEDriverWiz", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            If File.Exists(OS_BIBFile) And File.Exists(BIBFile) Then

                Dim DriverBIB As String
                Dim OsBib As String

                DriverBIB = ""
                OsBib = ""
                Using sr As StreamReader = New StreamReader(BIBFile)
                    DriverBIB = sr.ReadToEnd()
                End Using

                Using sr As StreamReader = New StreamReader(OS_BIBFile)
                    OsBib = sr.ReadToEnd()
                End Using

                ' The driver's full file text is matched as one exact string, and each copy of it
                ' is removed.
                OsBib = OsBib.Replace(DriverBIB, "")
                ' The False argument rewrites OSDesign.BIB in full with the reduced text.
                Using sw As StreamWriter = New StreamWriter(OS_BIBFile, False)
                    sw.Write(OsBib)
                End Using
            Else
                MessageBox.Show("OSDesign BIB file doesn't exit or the stream driver " & txtStreamName.Text & _
                           " BIB file doesn't exist." & vbCrLf & vbCrLf & "Aborting removal of BIB entry in the OSDesign.BIB file", "CEDriverWiz", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' The REG part still runs after a missing BIB file; only the return value records
                ' the miss.
                RemoveBIBREG_OSDesignEntries = False
            End If


            If File.Exists(OS_REGFile) And File.Exists(REGFile) Then

                Dim DriverREG As String
                Dim OSReg As String

                DriverREG = ""
                OSReg = ""
                Using sr As StreamReader = New StreamReader(REGFile)
                    DriverREG = sr.ReadToEnd()
                End Using

                Using sr As StreamReader = New StreamReader(OS_REGFile)
                    OSReg = sr.ReadToEnd()
                End Using

                OSReg = OSReg.Replace(DriverREG, "")
                Using sw As StreamWriter = New StreamWriter(OS_REGFile, False)
                    sw.Write(OSReg)
                End Using
            Else
                MessageBox.Show("OSDesign Reg file doesn't exit or the stream driver " & txtStreamName.Text & _
                            " Reg file doesn't exist." & vbCrLf & vbCrLf & "Aborting removal of Reg entry in the OSDesign.Reg file", "CEDriverWiz", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                RemoveBIBREG_OSDesignEntries = False
            End If


        Catch ex As Exception

            MessageBox.Show("Error removing driver subproject BIB and REG entries in OSDesign BIB and REG files.", "CEDriverWiz", MessageBoxButtons.OK, MessageBoxIcon.Error)
            RemoveBIBREG_OSDesignEntries = False

        End Try

    End Function

    ''' <summary>
    ''' Grows the form in even steps after the splash screen is gone, one step every 200 ms. Height
    ''' is linear in cntr. On the last tick, where cntr = 2 * MaxHeight, it reaches
    ''' TableLayoutPanel1.Top + txtDriverDescription.Height * MaxHeight.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' While a splash screen object exists, the tick does nothing and leaves cntr unchanged.
        If Not My.Application.SplashScreen Is Nothing Then Return

        Timer1.Interval = 200

        cntr = cntr + 1

        Me.Height = (TableLayoutPanel1.Top / (2 * MaxHeight) + txtDriverDescription.Height / 2) * cntr

        If cntr = (2 * MaxHeight) Then
            Timer1.Stop()
        End If


    End Sub
    ''' <summary>
    ''' Accepts exactly three ASCII letters: "abc" passes, "ab1" and "abcd" fail. The regex matches
    ''' any character that is not a letter.
    ''' </summary>
    Private Function IsPrefixValid() As Boolean
        IsPrefixValid = True
        If txtStreamPrefix.Text.Length <> 3 Then Return False

        Dim onlyLetters As New Regex("[^a-zA-Z]")

        If onlyLetters.IsMatch(txtStreamPrefix.Text) Then
            Return False

        Else
            Return True
        End If

    End Function
    ''' <summary>
    ''' Needs at least three characters, a letter first, and only letters, digits or underscores
    ''' after it. "a_1" passes, while "_ab" and "ab-c" fail.
    ''' </summary>
    Private Function IsNameValid() As Boolean

        IsNameValid = True

        ' The length check comes first, so Substring(0, 1) below always has a character to take.
        If txtStreamName.Text.Length < 3 Then Return False

        Dim onlyLetters As New Regex("[^a-zA-Z]")
        Dim AlphaNumUnderScore As New Regex("[^_a-zA-Z0-9]")

        Dim str As String
        str = txtStreamName.Text.Substring(0, 1)

        If onlyLetters.IsMatch(str) Then
            Return False
        Else

            If AlphaNumUnderScore.IsMatch(txtStreamName.Text) Then
                Return False
            End If
        End If


    End Function
    ''' <summary>
    ''' Same rules as IsNameValid, applied to txtVendor: three or more characters, a leading letter,
    ''' then letters, digits or underscores.
    ''' </summary>
    Private Function IsVendorValid() As Boolean

        IsVendorValid = True
        If txtVendor.Text.Length < 3 Then Return False

        Dim onlyLetters As New Regex("[^a-zA-Z]")
        Dim AlphaNumUnderScore As New Regex("[^_a-zA-Z0-9]")
        Dim str As String


        str = txtVendor.Text.Substring(0, 1)

        If onlyLetters.IsMatch(str) Then
            Return False
        Else

            If AlphaNumUnderScore.IsMatch(txtVendor.Text) Then
                Return False
            End If

        End If

    End Function


    ''' <summary>
    ''' Each text change re-checks the field. An empty error string clears the error icon on the
    ''' control.
    ''' </summary>
    Private Sub txtVendor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVendor.TextChanged
        If Not IsVendorValid() Then
            ErrorProvider1.SetError(txtVendor, "Please enter the driver Vendor name.")
        Else
            ErrorProvider1.SetError(txtVendor, "")
        End If
    End Sub

    Private Sub txtStreamPrefix_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStreamPrefix.TextChanged
        If Not IsPrefixValid() Then
            ErrorProvider1.SetError(txtStreamPrefix, "Prefix should be 3 characters.")
        Else
            ErrorProvider1.SetError(txtStreamPrefix, "")
        End If
    End Sub

    Private Sub txtStreamName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStreamName.TextChanged
        If Not IsNameValid() Then
            ErrorProvider1.SetError(txtStreamName, "Please enter the stream driver name.")
        Else
            ErrorProvider1.SetError(txtStreamName, "")
        End If

    End Sub
    ''' <summary>
    ''' Unpacks the archive next to the executable into Temp\Projectname and then reads options from
    ''' there. Any earlier extraction is deleted first, so no stale template files are left behind.
    ''' </summary>
    Private Sub ExpandZip(ByVal Projectname As String, ByVal src As String)
        Dim ZipFile = Application.StartupPath & "\" & src
        Dim ExtractFolder As String = ""

        ExtractFolder = My.Computer.FileSystem.SpecialDirectories.Temp & "\" & Projectname
        If My.Computer.FileSystem.DirectoryExists(ExtractFolder) Then
            DeleteZip(Projectname)
        End If

        My.Computer.FileSystem.CreateDirectory(ExtractFolder)

        zip.UnZip(ZipFile, ExtractFolder)

        GetOptions(ExtractFolder)
    End Sub
    ''' <summary>
    ''' Deletes Temp\ProjectName with everything in it and ignores any error, so a locked or missing
    ''' folder does not stop the caller.
    ''' </summary>
    Private Sub DeleteZip(ByVal ProjectName As Object)
        Dim ExtractFolder As String

        Try
            ExtractFolder = My.Computer.FileSystem.SpecialDirectories.Temp + "\" + ProjectName
            If My.Computer.FileSystem.DirectoryExists(ExtractFolder) Then
                My.Computer.FileSystem.DeleteDirectory(ExtractFolder, FileIO.DeleteDirectoryOption.DeleteAllContents)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim ProjectName As String = txtProject.Text

        ExpandZip(ProjectName, SourcesZipFileName)


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim ProjectName As String = txtProject.Text
        DeleteZip(ProjectName)

    End Sub

    Public Sub GetSources()
        Dim ProjectName As String = txtProject.Text
        ExpandZip(ProjectName, SourcesZipFileName)

    End Sub
    ''' <summary>
    ''' Removes the extraction for the current txtProject, so it must run before txtProject changes
    ''' to another project.
    ''' </summary>
    Private Sub DeleteSources()
        Dim ProjectName As String = txtProject.Text
        DeleteZip(ProjectName)
    End Sub


    ''' <summary>
    ''' Closing the form removes the unpacked templates from the temp folder.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        DeleteSources()

    End Sub
    ''' <summary>
    ''' Passes the destination first and the source second to zip.ZipUp, the opposite order to this
    ''' method's own parameters.
    ''' </summary>
    Public Sub ZipUp(ByVal strSrcFolderPath As String, ByVal strDestFolderPath As String)
        zip.ZipUp(strDestFolderPath, strSrcFolderPath)

    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim strSrcFolderPath As String = "F:\Projects\CreateComponentWiz (3)V3.0\CreateComponentWiz\CreateStreamDRiver\Sources"
        Dim strDestFolderPath As String = "F:\Projects\CreateComponentWiz (3)V3.0\CreateComponentWiz\CreateStreamDRiver\ReSources.Zip"

        If Not My.Computer.FileSystem.DirectoryExists(strSrcFolderPath) Then
            MsgBox("Source doesn't exist to zip")
            Return
        End If

        ' Any old archive is removed before zipping. A failed delete is ignored; a failed zip
        ' is reported.
        If My.Computer.FileSystem.FileExists(strDestFolderPath) Then
            Try
                My.Computer.FileSystem.DeleteFile(strDestFolderPath)
            Catch ex As Exception

            End Try

        End If

        Try
            ZipUp(strSrcFolderPath, strDestFolderPath)
        Catch ex As Exception
            MsgBox("Zip failed: " + ex.Message)
        End Try

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Toggles between the two captions. "ALL" checks every subproject, with the IOCTL test
    ''' following the inverse of chkNoIOCTLs and the power test following chkPowerIOCTLs. "CLR"
    ''' clears every box except the driver, which stays checked.
    ''' </summary>
    Private Sub cmdSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelectAll.Click
        If cmdSelectAll.Text = "ALL" Then
            chkDriver.Checked = True
            chkSimpleTest.Checked = True
            chkTestApp.Checked = True
            chkUserMode.Checked = True
            chkReload.Checked = True
            chkUnloadDriver.Checked = True

            If Not chkNoIOCTLs.Checked Then
                chkTestIOCTLs.Checked = True
            Else
                chkTestIOCTLs.Checked = False
            End If
            If chkPowerIOCTLs.Checked Then
                chkTestPowerIOCTLs.Checked = True
            Else
                chkTestPowerIOCTLs.Checked = False
            End If

            cmdSelectAll.Text = "CLR"
        Else
            chkDriver.Checked = True
            chkSimpleTest.Checked = False
            chkTestApp.Checked = False
            chkUserMode.Checked = False
            chkReload.Checked = False
            chkUnloadDriver.Checked = False
            chkTestIOCTLs.Checked = False
            chkTestPowerIOCTLs.Checked = False

            cmdSelectAll.Text = "ALL"
        End If

    End Sub

    ''' <summary>
    ''' The outer PushProject pairs with the PopProject at the end. cmdFileWiz_Click does its own
    ''' push and pop inside, so the field stack stays balanced.
    ''' </summary>
    Public Sub DoCEFileWiz()

        PushProject()

        cmdFileWiz_Click(Nothing, Nothing)
        My.Forms.frmCEContentWiz.Close()
        Application.Exit()
        Me.Show()
        My.Forms.frmCEContentWiz.Close()
        PopProject()

    End Sub
    ''' <summary>
    ''' Saves the form fields, hides this form and shows the content wizard modally with the
    ''' location as its subproject folder. When the dialog returns, the saved fields are restored
    ''' before this form is shown again.
    ''' </summary>
    Private Sub cmdFileWiz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFileWiz.Click
        PushProject()

        Me.Hide()


        frmCEContentWiz.SubProjDir = txtLocation.Text

        My.Forms.frmCEContentWiz.BringToFront()

        My.Forms.frmCEContentWiz.ShowDialog()

        PopProject()
        Me.Show()
        If My.Forms.frmCEContentWiz.cancel Then Return

    End Sub

    ''' <summary>
    ''' Copies the shared Project's name and prefix into the fields that DoProject and ConvertLine
    ''' read. ContentWizDir is the template DoProject writes straight into Project.StreamDir.
    ''' </summary>
    Public Sub DoContentWizProject()

        txtStreamName.Text = Project.Name
        txtStreamPrefix.Text = Project.Prefix

        ProjectIsOneDeep = False
        DoProjects(ContentWizDir)

    End Sub

    ''' <summary>
    ''' Keeps the form hidden while the splash screen is visible. Then it stops the timer, so the
    ''' file wizard starts only once.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        Me.Hide()
        If My.Forms.CEDriverWizSpalsh.Visible Then Return

        Timer2.Stop()

        DoCEFileWiz()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for both the button being cleared and the one being set, so each
    ''' handler acts only when its own button becomes checked.
    ''' </summary>
    Private Sub radCE6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radCE6.CheckedChanged

        If Not radCE6.Checked Then Return

        WEC7 = False
        CheckBox16.Visible = False


    End Sub

    Private Sub radC7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radC7.CheckedChanged

        If Not radC7.Checked Then Return

        WEC7 = True
        CheckBox16.Visible = True

    End Sub
    ''' <summary>
    ''' Pushes four fields in a fixed order. PopProject pops them in reverse, so each PopProject
    ''' must follow a matching PushProject.
    ''' </summary>
    Private Sub PushProject()

        TempStore.Push(txtProject.Text)
        TempStore.Push(txtLocation.Text)
        TempStore.Push(txtStreamName.Text)
        TempStore.Push(txtStreamPrefix.Text)

    End Sub
    Private Sub PopProject()

        txtStreamPrefix.Text = TempStore.Pop()
        txtStreamName.Text = TempStore.Pop()
        txtLocation.Text = TempStore.Pop()
        txtProject.Text = TempStore.Pop()

    End Sub
    ''' <summary>
    ''' Moves SubProjectName.pbcxml into a Catalog subfolder, replacing any file already there.
    ''' Without a source file it does nothing.
    ''' </summary>
    Private Sub MoveCatalogFile(ByVal SubProjectName As String, ByVal SubProjDir As String)

        Dim FileName As String = SubProjectName & ".pbcxml"
        Dim SourceFile As String = SubProjDir + "\" + FileName

        Dim DestinationFile As String = SubProjDir + "\Catalog\" + FileName

        If Not System.IO.File.Exists(SourceFile) Then Return

        If Not System.IO.Directory.Exists(SubProjDir & "\Catalog") Then
            System.IO.Directory.CreateDirectory(SubProjDir & "\Catalog")
        End If
        ' File.Move throws when the destination exists, so the old catalog file is deleted first.
        If System.IO.File.Exists(DestinationFile) Then
            System.IO.File.Delete(DestinationFile)
        End If

        System.IO.File.Move(SourceFile, DestinationFile)

    End Sub

    ''' <summary>
    ''' Counts Timer3 ticks. The first tick hides the form and shows the splash, and the ninth
    ''' closes the splash, stops Timer1 and shows the form. Every other tick only increments the
    ''' counter.
    ''' </summary>
    Public Sub nag()

        counter = counter + 1

        If counter = 1 Then

            Me.Hide()
            CEDriverWizSpalsh.Show()


        ElseIf counter = 9 Then

            CEDriverWizSpalsh.IClose()
            Timer1.Stop()
            IShowMe()
        End If


    End Sub
    Private Sub IShowMe()

        ' When called off the UI thread, it re-invokes itself through the form, so Show runs on
        ' the thread that owns the form.
        If Me.InvokeRequired Then
            Me.Invoke(New DelegateIShowMe(AddressOf IShowMe))
        Else

            Me.Show()
        End If

    End Sub


    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        nag()
    End Sub
    ''' <summary>
    ''' Copies the driver-only catalog file into the 3rdParty folder that Do3rdPartyDir returns,
    ''' renaming it Project.Name.pbcxml and overwriting any earlier copy. When that call returns an
    ''' empty string, nothing is copied.
    ''' </summary>
    Private Sub PublishDriverInCatalog()
        Dim DestinationDir As String = Do3rdPartyDir(Project.Vendor & "_" & Project.Name)
        Dim SourceFile As String

        If DestinationDir <> "" Then
            SourceFile = Project.StreamDir & "\" & Project.Name & "_Driver\" & Project.Name & "DriverOnly.pbcxml"
            If Not File.Exists(SourceFile) Then
                MessageBox.Show("Catalog file not found: " & SourceFile & vbCrLf & _
                                " in subproject." & vbCrLf & _
                                "Aborting copying to 3rdParty directory." _
                                , "CEDriverWiz", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            Dim DestinationFile As String = DestinationDir & "\" & Project.Name & ".pbcxml"
            File.Copy(SourceFile, DestinationFile, True)

        End If
    End Sub

    ''' <summary>
    ''' Unlike PublishDriverInCatalog, this first resets Project.Name and Project.StreamDir from the
    ''' form fields, then copies the full development catalog file under the same target name.
    ''' </summary>
    Private Sub ShowDevelopmentDriverInCatalog()

        Project.Name = txtStreamName.Text
        Project.StreamDir = txtLocation.Text & "\" & Project.Name
        Dim DestinationDir As String = Do3rdPartyDir(Project.Vendor & "_" & Project.Name)
        Dim SourceFile As String

        If DestinationDir <> "" Then
            SourceFile = Project.StreamDir & "\" & Project.Name & "_Driver\" & Project.Name & ".pbcxml"
            If Not File.Exists(SourceFile) Then
                MessageBox.Show("Catalog file not found: " & SourceFile & vbCrLf & _
                                " in subproject." & vbCrLf & _
                                "Aborting copying to 3rdParty directory." _
                                , "CEDriverWiz", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            Dim DestinationFile As String = DestinationDir & "\" & Project.Name & ".pbcxml"
            File.Copy(SourceFile, DestinationFile, True)

        End If

    End Sub

End Class
