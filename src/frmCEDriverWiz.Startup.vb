' Sets up the driver wizard form at startup and prepares code generation. On load, the project
' name, location and Windows CE version are filled in from the command line (Init) or, when there
' are no arguments, from environment variables (EnvInit). GetOptions reads tag markers from the
' template streamdriver.cpp and binds each code segment name to a tagged check box or radio
' button. It records the binding in CodeSegments, CodeSegmentsControls and CodeSegmentsFlags.
' CodeSegmentIsChecked reads those collections, so it returns False for every segment until
' GetOptions has run. DoProjects validates the form fields, calls DoProject and builds a summary
' prompt.
Imports CEDriverWiz.cGlobals
Imports System.Security.Permissions
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip
Imports System.Threading

Partial Public Class frmCEDriverWiz
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills the form from command-line arguments: argument 1 names the project file and argument 2
    ''' gives the location. From the location it derives WINCEROOT, WINCEVER and the CE6/WEC7
    ''' choice, then applies the default project name and calls GetSources.
    ''' </summary>
    Public Sub Init()
        SetZipPwd()
        Dim cmds() As String = Environment.GetCommandLineArgs
        If cmds.Length > 1 Then
            Dim TempName As String = cmds(1)
            ' Only a name with exactly one dot is accepted, with no path stripping. "MyOS.pbxml"
            ' gives "MyOS", "C:\a\MyOS.pbxml" gives "C:\a\MyOS", and "My.OS.pbxml" has three parts
            ' and is ignored.
            Dim splittempname() As String = TempName.Split(".")
            If splittempname.Length = 2 Then
                If Not splittempname(0) = "" Then
                    If splittempname(1).ToLower = "pbxml" Then
                        txtProject.Text = splittempname(0)
                    End If
                End If
            End If
            If cmds.Length > 2 Then 'Too many commands but first one is for  project file
                If cmds(2) <> "" Then
                    ' Drops the final character, such as a trailing backslash:
                    ' "C:\WINCE700\OSDesigns\MyOS\" becomes "C:\WINCE700\OSDesigns\MyOS".
                    txtLocation.Text = cmds(2).Substring(0, cmds(2).Length - 1)

                    WINCEROOT = Environment.GetEnvironmentVariable("_WINCEROOT")
                    If WINCEROOT Is Nothing Or WINCEROOT = "" Then
                        Try
                            ' Without _WINCEROOT, the root is the first two location segments,
                            ' e.g. "C:\WINCE700". A location with no backslash throws
                            ' IndexOutOfRangeException, which selects the default root.
                            Dim splitWINCEROOT() As String = txtLocation.Text.Split("\")
                            WINCEROOT = (splitWINCEROOT(0)) + "\" + (splitWINCEROOT(1))
                        Catch
                            WINCEROOT = "c:\WINCE600"
                        End Try
                    End If

                    Try
                        ' The version is the second root segment in upper case, so "c:\wince700"
                        ' gives "WINCE700". A root without a backslash falls back to "WINCE600".
                        Dim splitWINCEROOT() As String = WINCEROOT.Split("\")
                        WINCEVER = splitWINCEROOT(1).ToUpper
                    Catch
                        WINCEVER = "WINCE600"
                    End Try

                End If

                ' Only an exact "WINCE600" selects CE6; any other version selects WEC7. When
                ' argument 2 is empty, this test uses whatever WINCEVER already held.
                If WINCEVER = "WINCE600" Then
                    radCE6.Checked = True
                    WEC7 = False
                Else
                    radC7.Checked = True
                    WEC7 = True
                End If
            End If
            ' If two adjacent segments are equal, the location is cut just after the repeated one.
            ' For example, "C:\OSDesigns\MyOS\MyOS\Sub" matches at index 2 and keeps segments 0 to
            ' 3, giving "C:\OSDesigns\MyOS\MyOS".
            Dim Locs() As Object = txtLocation.Text.Split("\")

            ' See if there are two in a row
            Dim Found As Boolean = False
            Dim Index As Integer = 0
            ' Index is set before the test and the loop exits straight after a match, so Index
            ' holds the first matching position. An empty location splits into one element, and
            ' the loop body never runs.
            For a As Integer = 0 To Locs.Length - 2
                Index = a
                If Locs(a) = Locs(a + 1) Then Found = True
                If Found Then Exit For

            Next
            If Found Then
                txtLocation.Text = Locs(0)
                For a As Integer = 1 To Index + 1
                    txtLocation.Text += "\" + Locs(a)
                Next
            End If
        End If
        ' An empty name, including one left unset because argument 1 did not end in ".pbxml",
        ' becomes "Test".
        If txtProject.Text = "" Then
            txtProject.Text = "Test"
        End If
        GetSources()

    End Sub

    ''' <summary>
    ''' Used when the program has no arguments. It takes the project name and location from the
    ''' workspace file path in PBWORKSPACE and picks CE6 or WEC7 from _WINCEROOT.
    ''' </summary>
    Public Sub EnvInit()
        SetZipPwd()
        Dim currentValue As String

        Dim variableName As String = "PBWORKSPACE"
        Dim values As System.Collections.IDictionary = Environment.GetEnvironmentVariables()

        ' Without PBWORKSPACE the location is empty and the project name stays the default.
        currentValue = CStr(values.Item(variableName))
        If currentValue Is Nothing Then currentValue = ""

        Dim ss() As String = currentValue.Split("\")
        ' The last path segment is the file name. For an unset variable it is "", which has no dot
        ' and leaves the name unchanged.
        Dim TempName As String = ss(ss.Length - 1)
        Dim splittempname() As String = TempName.Split(".")
        If splittempname.Length = 2 Then
            If Not splittempname(0) = "" Then
                If splittempname(1).ToLower = "pbxml" Then
                    txtProject.Text = splittempname(0)
                End If
            End If
        End If

        ' Removes "\" plus the file name, so "C:\WINCE700\OSDesigns\MyOS\MyOS.pbxml" gives
        ' "C:\WINCE700\OSDesigns\MyOS". Every occurrence is removed, and a value with no backslash
        ' is left whole as the location.
        txtLocation.Text = currentValue.Replace("\" + ss(ss.Length - 1), "")

        ' Unlike Init, any root that contains "WINCE600" anywhere selects CE6. Without
        ' _WINCEROOT, WEC7 is selected.
        WINCEROOT = Environment.GetEnvironmentVariable("_WINCEROOT")
        If WINCEROOT IsNot Nothing AndAlso WINCEROOT.Contains("WINCE600") Then
            radCE6.Checked = True
            WEC7 = False
        Else
            radC7.Checked = True
            WEC7 = True
        End If
        If txtProject.Text = "" Then
            txtProject.Text = "Test"
        End If
        GetSources()
    End Sub

    ''' <summary>
    ''' Parses the tag markers in the template source under strDestPath, then binds the segments
    ''' found there, plus a fixed set and the prerequisite check-box tags, to form controls. Only
    ''' segments whose control exists are registered.
    ''' </summary>
    Private Sub GetOptions(ByVal strDestPath As String)

        Dim FILENAME As String = strDestPath & "\StreamDriver_Driver\streamdriver.cpp"

        If My.Computer.FileSystem.FileExists(FILENAME) = True Then

            Dim sLine As String = ""

            Dim linenumber As Integer = 0

            ' Opening tags go on the OptionsStore stack, and each correctly closed tag moves to
            ' OptionsFinalStore. This keeps nesting checked one level at a time.
            Dim FILEREADER As New StreamReader(FILENAME)
            Do Until FILEREADER.EndOfStream = True
                sLine = FILEREADER.ReadLine()
                linenumber += 1
                sLine = sLine.Trim()
                If sLine = "" Then Continue Do
                ' Only a trimmed line that starts with "<" counts, and only its first tag is read.
                ' Text after the first ">" on the line is ignored.
                If sLine.Substring(0, 1) = "<" Then
                    Dim FoundAt As Integer
                    FoundAt = sLine.IndexOf(">")
                    If FoundAt > 0 Then
                        Dim S As String
                        Dim s2 As String
                        ' For "<USERMODE>", FoundAt is 9 and S is "USERMODE". For "</USERMODE>",
                        ' FoundAt is 10 and Substring(2, 8) also gives "USERMODE".
                        S = sLine.Substring(1, FoundAt - 1)
                        If sLine.Substring(1, 1) = "/" Then
                            S = sLine.Substring(2, FoundAt - 2)
                            ' A closing tag must match the innermost open tag. A closing tag with
                            ' nothing open expects an empty tag, so it is a mismatch too.
                            s2 = If(OptionsStore.Count > 0, OptionsStore.Peek(), "")
                            If Not S = s2 Then
                                MsgBox("Tag error. 'streamdriver.cpp' Line: " + linenumber.ToString + "  Got " + S + "  Expected " + s2)
                                ' Leaving here skips every registration below, including the fixed
                                ' segments, and leaves both stacks holding what was pushed so far.
                                FILEREADER.Close()
                                Exit Sub
                            Else

                                OptionsStore.Pop()
                                ' Tags that are never closed stay in OptionsStore and are never
                                ' registered.
                                OptionsFinalStore.Push(S)

                            End If
                        Else
                            OptionsStore.Push(S)
                        End If


                    End If
                End If
            Loop

            FILEREADER.Close()
        End If

        Dim Control As Control
        Dim CodeSegment As String

        ' Drains closed tags in reverse order of closing. This also runs when the file is missing,
        ' using whatever the stack already holds.
        Do While OptionsFinalStore.Count > 0

            CodeSegment = OptionsFinalStore.Pop()
            Control = FindControl(CodeSegment)

            If Not Control Is Nothing Then
                ' The Contains check keeps the three collections in step and stops a segment seen
                ' twice from being added twice.
                If Not CodeSegments.Contains(CodeSegment) Then
                    CodeSegmentsControls.Add(CodeSegment, Control)
                    CodeSegments.Add(CodeSegment)
                    CodeSegmentsFlags.Add(CodeSegment, False)
                End If
            Else
                ' A closed tag with no matching control is reported but not registered, so
                ' CodeSegmentIsChecked returns False for it.
                MessageBox.Show("Warning: Code segment: " + CodeSegment + vbNewLine + "doesn't have a corresponding control on the form", "CEDriverWiz", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Loop

        ' These fixed segments are registered whenever a control carries their tag. A missing
        ' control is skipped without a message.
        CodeSegment = "NOT_STD_AFX_APPS"
        Control = FindControl(CodeSegment)

        If Not Control Is Nothing Then
            If Not CodeSegments.Contains(CodeSegment) Then
                CodeSegmentsControls.Add(CodeSegment, Control)
                CodeSegments.Add(CodeSegment)
                CodeSegmentsFlags.Add(CodeSegment, False)
            End If
        Else
            Dim pod As Integer = 0 'Will set a breakpoint here.
        End If

        CodeSegment = "STD_AFXAPPS"
        Control = FindControl(CodeSegment)

        If Not Control Is Nothing Then
            If Not CodeSegments.Contains(CodeSegment) Then
                CodeSegmentsControls.Add(CodeSegment, Control)
                CodeSegments.Add(CodeSegment)
                CodeSegmentsFlags.Add(CodeSegment, False)
            End If
        Else
            Dim pod As Integer = 0 'Will set a breakpoint here.
        End If

        CodeSegment = "USERMODE"
        Control = FindControl(CodeSegment)

        If Not Control Is Nothing Then
            If Not CodeSegments.Contains(CodeSegment) Then
                CodeSegmentsControls.Add(CodeSegment, Control)
                CodeSegments.Add(CodeSegment)
                CodeSegmentsFlags.Add(CodeSegment, False)
            End If
        Else
            Dim pod As Integer = 0 'Will set a breakpoint here.
        End If

        CodeSegment = "KERNELMODE"
        Control = FindControl(CodeSegment)
        If Not Control Is Nothing Then
            If Not CodeSegments.Contains(CodeSegment) Then
                CodeSegmentsControls.Add(CodeSegment, Control)
                CodeSegments.Add(CodeSegment)
                CodeSegmentsFlags.Add(CodeSegment, False)
            End If
        Else
            Dim pod As Integer = 0 'Will set a breakpoint here.
        End If


        ' Get Pre-Requisites.

        ' Mutual Exclusion Pre-Requisites for TESTPOWERIOCTLSAPP
        Dim SpecialPreq() As String = {"", "", "", "", "", "", "", "", ""}
        ' Check-box tags are copied into a string array. A tag that is Nothing compares equal to
        ' "" in the loop below and is skipped.
        SpecialPreq(0) = chkDriver.Tag
        SpecialPreq(1) = chkSimpleTest.Tag
        SpecialPreq(2) = chkTestApp.Tag
        SpecialPreq(3) = chkUserMode.Tag
        SpecialPreq(4) = chkReload.Tag
        SpecialPreq(5) = chkUnloadDriver.Tag
        SpecialPreq(6) = chkTestIOCTLs.Tag
        SpecialPreq(7) = chkTestPowerIOCTLs.Tag


        SpecialPreq(8) = "GETPOWERSTATEAPP_PROJ"

        For i As Integer = 0 To SpecialPreq.GetUpperBound(0)
            CodeSegment = SpecialPreq(i)

            ' GETPOWERSTATEAPP_PROJ is bound to the control found by chkTestPowerIOCTLs' tag, so
            ' both power segments can share one check box. CodeSegmentIsChecked tells them apart
            ' using IMPLEMENTED_POWER.
            If CodeSegment = "GETPOWERSTATEAPP_PROJ" Then
                Control = FindControl(SpecialPreq(7))


                If Not Control Is Nothing Then
                    If Not CodeSegments.Contains(CodeSegment) Then
                        CodeSegmentsControls.Add(CodeSegment, Control)
                        CodeSegments.Add(CodeSegment)
                        CodeSegmentsFlags.Add(CodeSegment, False)

                    End If
                Else
                    Dim pod As Integer = 0 'Will set a breakpoint here.
                End If
            ElseIf Not CodeSegment = "" Then

                Control = FindControl(CodeSegment)

                If Not Control Is Nothing Then
                    If Not CodeSegments.Contains(CodeSegment) Then
                        CodeSegmentsControls.Add(CodeSegment, Control)
                        CodeSegments.Add(CodeSegment)
                        CodeSegmentsFlags.Add(CodeSegment, False)

                    End If
                Else
                    Dim pod As Integer = 0 'Will set a breakpoint here.
                End If
            End If

        Next


    End Sub

    ''' <summary>
    ''' Reads the command line or the environment into the form while it is hidden. It then checks
    ''' chkProfesional, shows the standard-mode menu item, starts Timer2 and clears
    ''' chkDEBUGMSGZONES.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Button3 stays disabled whenever the designer hides it. It is read before the form is
        ' hidden, as the controls of a hidden form read as hidden.
        Button3.Enabled = Button3.Visible
        Me.Visible = False

        Text = My.Application.Info.Title
        SetZipPwd()

        ' Element 0 is the program path, so a length above 1 means at least one real argument and
        ' Init is used; otherwise EnvInit.
        Dim cmds() As String = Environment.GetCommandLineArgs
        If cmds.Length > 1 Then
            Init()
        Else
            EnvInit()
        End If

        Me.Hide()

        chkProfesional.Checked = True

        SetStandardModeToolStripMenuItem.Enabled = True
        SetStandardModeToolStripMenuItem.Visible = True


        Me.Hide()
        ' Timer2 starts ticking every 333 milliseconds only after initialization has filled the
        ' form.
        Timer2.Interval = 333
        Timer2.Start()
        chkDEBUGMSGZONES.Checked = False
    End Sub


    ''' <summary>
    ''' Returns the first check box or radio button whose Tag matches FindTag, or Nothing if none
    ''' does.
    ''' </summary>
    Public Function FindControl(ByVal FindTag As String) As System.Windows.Forms.Control
        ' The DEBUGMSGZONES segment is matched against a control tagged "DEBUGMSG(ZONE_".
        ' GETPOWERSTATEAPP_PROJ resolves to the TESTPOWERIOCTLSAPP_PROJ control through one
        ' recursive call.
        If FindTag = "DEBUGMSGZONES" Then FindTag = "DEBUGMSG(ZONE_"
        If FindTag = "GETPOWERSTATEAPP_PROJ" Then
            Return FindControl("TESTPOWERIOCTLSAPP_PROJ")
        End If

        Dim retControl As System.Windows.Forms.Control = Nothing

        ' Only direct children are examined, first those of the form and then those of each named
        ' container in turn. A control placed directly on the form therefore wins over one with
        ' the same tag inside a group box.
        For Each tmp As System.Windows.Forms.Control In Me.Controls
            'Initial search just for checkboxes
            If TypeOf tmp Is System.Windows.Forms.CheckBox Or TypeOf tmp Is System.Windows.Forms.RadioButton Then
                If Not tmp.Tag Is Nothing Then
                    Dim TagStr As String = DirectCast(tmp.Tag, String)
                    ' Tags are compared in upper case, so "usermode" matches "USERMODE".
                    If TagStr.ToUpper = FindTag.ToUpper Then
                        Try
                            If TypeOf tmp Is RadioButton Then
                                retControl = tmp
                                Exit For
                            End If
                            If TypeOf tmp Is CheckBox Then
                                retControl = tmp
                                Exit For
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                End If
            End If
        Next 'tmp
        ' Each later container is searched only while nothing has been found, so the first
        ' container holding the tag decides the result.
        If retControl Is Nothing Then
            For Each tmp As System.Windows.Forms.Control In GroupBoxIOCTLS.Controls
                'Initial search just for checkboxes
                If TypeOf tmp Is System.Windows.Forms.CheckBox Or TypeOf tmp Is System.Windows.Forms.RadioButton Then
                    If Not tmp.Tag Is Nothing Then
                        Dim TagStr As String = DirectCast(tmp.Tag, String)
                        If TagStr.ToUpper = FindTag.ToUpper Then
                            Try
                                If TypeOf tmp Is RadioButton Then
                                    retControl = tmp
                                    Exit For
                                End If
                                If TypeOf tmp Is CheckBox Then
                                    retControl = tmp
                                    Exit For
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    End If
                End If
            Next 'tmp
        End If

        If retControl Is Nothing Then

            For Each tmp As System.Windows.Forms.Control In GroupBoxDriverMSGS.Controls
                'Initial search just for checkboxes
                If TypeOf tmp Is System.Windows.Forms.CheckBox Or TypeOf tmp Is System.Windows.Forms.RadioButton Then
                    If Not tmp.Tag Is Nothing Then
                        Dim TagStr As String = DirectCast(tmp.Tag, String)
                        If TagStr.ToUpper = FindTag.ToUpper Then
                            Try
                                If TypeOf tmp Is RadioButton Then
                                    retControl = tmp
                                    Exit For
                                End If
                                If TypeOf tmp Is CheckBox Then
                                    retControl = tmp
                                    Exit For
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    End If
                End If
            Next 'tmp
        End If


        If retControl Is Nothing Then

            For Each tmp As System.Windows.Forms.Control In GroupBoxAppMSGS.Controls
                'Initial search just for checkboxes
                If TypeOf tmp Is System.Windows.Forms.CheckBox Or TypeOf tmp Is System.Windows.Forms.RadioButton Then
                    If Not tmp.Tag Is Nothing Then
                        Dim TagStr As String = DirectCast(tmp.Tag, String)
                        If TagStr.ToUpper = FindTag.ToUpper Then
                            Try
                                If TypeOf tmp Is RadioButton Then
                                    retControl = tmp
                                    Exit For
                                End If
                                If TypeOf tmp Is CheckBox Then
                                    retControl = tmp
                                    Exit For
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    End If
                End If
            Next 'tmp
        End If

        If retControl Is Nothing Then
            For Each tmp As System.Windows.Forms.Control In TableLayoutPanel1.Controls
                'Initial search just for checkboxes
                If TypeOf tmp Is System.Windows.Forms.CheckBox Or TypeOf tmp Is System.Windows.Forms.RadioButton Then
                    If Not tmp.Tag Is Nothing Then
                        Dim TagStr As String = DirectCast(tmp.Tag, String)
                        If TagStr.ToUpper = FindTag.ToUpper Then
                            Try
                                If TypeOf tmp Is RadioButton Then
                                    retControl = tmp
                                    Exit For
                                End If
                                If TypeOf tmp Is CheckBox Then
                                    retControl = tmp
                                    Exit For
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    End If
                End If
            Next 'tmp
        End If

        If retControl Is Nothing Then

            For Each tmp As System.Windows.Forms.Control In KernelUserModeGroupBox.Controls
                'Initial search just for checkboxes
                If TypeOf tmp Is System.Windows.Forms.CheckBox Or TypeOf tmp Is System.Windows.Forms.RadioButton Then
                    If Not tmp.Tag Is Nothing Then
                        Dim TagStr As String = DirectCast(tmp.Tag, String)
                        If TagStr.ToUpper = FindTag.ToUpper Then
                            Try
                                If TypeOf tmp Is RadioButton Then
                                    retControl = tmp
                                    Exit For
                                End If
                                If TypeOf tmp Is CheckBox Then
                                    retControl = tmp
                                    Exit For
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    End If
                End If
            Next 'tmp
        End If

        ' Nothing tells GetOptions to skip or warn about the segment.
        Return retControl

    End Function

    ''' <summary>
    ''' Returns whether a registered segment's check box or radio button is checked. Unregistered
    ''' tags and controls of any other type give False.
    ''' </summary>
    Public Function CodeSegmentIsChecked(ByVal CodeSegmentTag As String) As Boolean
        Dim Result As Boolean = False
        Dim Control As System.Windows.Forms.Control = Nothing

        If CodeSegments.Contains(CodeSegmentTag) Then
            Control = CodeSegmentsControls(CodeSegmentTag)
            If TypeOf Control Is RadioButton Then
                Dim RadioButton1 As RadioButton = Control
                Result = RadioButton1.Checked
            ElseIf TypeOf Control Is CheckBox Then
                Dim CheckBox1 As CheckBox = Control
                Result = CheckBox1.Checked
            End If
        End If

        ' The recursive IMPLEMENTED_POWER lookup is not a special tag, so the recursion ends after
        ' one level.
        If CodeSegmentTag = "TESTPOWERIOCTLSAPP_PROJ" Then
            'This is a special case. The IMPLEMENTED_POWER code segment is disabled
            ' when the driver implements the power IOCTL double-buffered with IOCTL_POWER_QUERY.
            ' TESTPOWERIOCTLSAPP_PROJ allows the .. to do the power management vi ADC and a thread.
            ' TESTPOWERIOCTLSAPP_PROJ doesn't make sense in the driver skeleton then if
            ' IMPLEMENTED_POWER is being used.
            If CodeSegmentIsChecked("IMPLEMENTED_POWER") Then Result = False
        ElseIf CodeSegmentTag = "GETPOWERSTATEAPP_PROJ" Then
            ' This is the inverse of the rule above. With the shared power check box checked,
            ' IMPLEMENTED_POWER checked makes only GETPOWERSTATEAPP_PROJ true, and unchecked makes
            ' only TESTPOWERIOCTLSAPP_PROJ true.
            If Not CodeSegmentIsChecked("IMPLEMENTED_POWER") Then Result = False
        End If

        Return Result
    End Function

    ''' <summary>
    ''' Validates the stream fields and runs DoProject for ProjectSourceDir. It then reports Aborted
    ''' or builds the summary Prompt and reports Done.
    ''' </summary>
    Private Sub DoProjects(ByVal ProjectSourceDir As String)

        ProjectAborted = False
        building = True


        ' During a run over all projects, dosame keeps its value between calls; a single run
        ' resets it.
        If Not doingAll Then dosame = False


        'Verify selections

        If Not ErrorProvider1.GetError(txtStreamName) = "" Then
            ' Each check stops at the first field that still has an ErrorProvider message, before
            ' the progress bar or status text changes.
            MsgBox(ErrorProvider1.GetError(txtStreamName), MsgBoxStyle.Exclamation, "CEDriverWiz: Stream Name")
            Exit Sub
        End If
        If Not ErrorProvider1.GetError(txtStreamPrefix) = "" Then
            MsgBox(ErrorProvider1.GetError(txtStreamPrefix), MsgBoxStyle.Exclamation, "CEDriverWiz: Stream Prefix")
            Exit Sub
        End If

        If Not ErrorProvider1.GetError(txtVendor) = "" Then
            MsgBox(ErrorProvider1.GetError(txtVendor), MsgBoxStyle.Exclamation, "CEDriverWiz: Driver Vendor")
            Exit Sub
        End If

        ' The progress bar and status are reset only for a single run, not during a run over all
        ' projects.
        If Not doingAll Then
            ToolStripProgressBar1.Value = 0
            ToolStripStatusLabel1.Text = "Busy"
        End If
        streamName = txtStreamName.Text
        ' The stream folder goes under the location, e.g. "C:\WINCE700\OSDesigns\MyOS" and "MyDrv"
        ' give "C:\WINCE700\OSDesigns\MyOS\MyDrv".
        Project.StreamDir = txtLocation.Text + "\" + streamName

        Dim Res = DoProject(ProjectSourceDir)

        ' If ProjectAborted is set when DoProject returns, the form is re-enabled and no prompt is
        ' built.
        If ProjectAborted Then

            ToolStripProgressBar1.Value = 0
            ToolStripStatusLabel1.Text = "Aborted"

            Me.Enabled = True
            Exit Sub

        End If


        ' The bar is set to 50 and then straight to 100, with no work in between.
        ToolStripProgressBar1.Value = 50


        ToolStripProgressBar1.Value = 100

        Prompt = "Project Type: OS File Components"
        Prompt += vbNewLine
        Prompt += vbNewLine + "Project Description: " + vbNewLine + "Adds files to the image, creates shortcuts for the files and places them in the OS filesystem" + "at runtime."
        Prompt += vbNewLine
        Prompt += vbNewLine + "Project Name: " + Project.Name
        Prompt += vbNewLine + "Created in : " + Project.StreamDir
        Prompt += vbNewLine + "Project Filename: " + Project.Name + ".pbpxml"
        Prompt += vbNewLine

        Prompt += vbNewLine + "Add project to the Windows Embedded Compact/CE project as an existing SubProject:"
        Prompt += vbNewLine + "   In Solution Explorer, right-click on Subprojects." & vbNewLine & "   Navigate into new subproject folder and select the project file (or sources)."
        ' A project in a 3rdParty subfolder needs only a catalog refresh. Other projects are told
        ' to copy the catalog file to 3rdParty first.
        If Project.SubDir.Contains("3rdParty") Then
            Prompt += vbNewLine + vbNewLine + "OR:" + vbNewLine & vbNewLine & "  Refresh the Catalog in Visual Studio." + vbNewLine + "  Then select from Third Party/" + Project.Vendor + " in the Catalog."
        Else
            Prompt += vbNewLine + vbNewLine + "OR" + vbNewLine + vbNewLine + "In CEComponentWiz:" + vbNewLine & "   Copy Catalog file to 3rdParty (See Project menu)." + vbNewLine & "   Refresh the Catalog in Visual Studio." + vbNewLine + "   Then select from Third Party/" + Project.Vendor + " in the Catalog."
        End If
        ' The bar returns to 0 once the prompt is built, ready for the next run.
        ToolStripProgressBar1.Value = 0
        ToolStripStatusLabel1.Text = "Done"

    End Sub


End Class
