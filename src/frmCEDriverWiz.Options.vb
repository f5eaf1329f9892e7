' Drives the option check boxes and the Publish, Unpublish and Clean Up menu actions for a driver
' project under WINCEROOT. Check-box handlers keep some groups equal, make others mutually
' exclusive or inverse, and enable or clear dependent options, often through chains of events. The
' Busy flags stop mirrored groups from re-entering their own handler, and the `building` flag
' stops EnabledChanged handlers from clearing check states. Opening the Publish menu reads the
' text boxes into `Project` and enables only the subitems whose files or folders exist;
' CopyDriverTo3rdParty later reads those `Project` fields. Clean Up deletes the stream tree and
' the matching build outputs in the OS release folder.
Option Strict Off
Imports System.Object
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip
Imports Microsoft.VisualBasic.FileIO


Partial Public Class frmCEDriverWiz
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns WINCEROOT\3rdParty\&lt;VendorName_ProjectName&gt;\Catalog, creating the folders that
    ''' are missing and emptying the files of those that exist. It returns "" when WINCEROOT is
    ''' missing or the user cancels either prompt, so callers must treat "" as an abort. For
    ''' example, "V_Drv" yields WINCEROOT\3rdParty\V_Drv\Catalog, with no trailing backslash.
    ''' </summary>
    Friend Function Do3rdPartyDir(ByVal VendorName_ProjectName As String) As String

        If Not Directory.Exists(WINCEROOT) Then
            MessageBox.Show("WINCEROOT: " & WINCEROOT & " Doesn't exist." & vbCrLf & "Aborting action", "CEDriverWiz", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ""
        End If

        If Not Directory.Exists(WINCEROOT & "\3rdParty") Then
            Directory.CreateDirectory(WINCEROOT & "\3rdParty")
        End If
        If Directory.Exists(WINCEROOT & "\3rdParty\" & VendorName_ProjectName) Then
            Dim result = MessageBox.Show("Deleting contents of " & vbCrLf & WINCEROOT & "\3rdParty\" & VendorName_ProjectName, "CEDriverWiz", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If result = System.Windows.Forms.DialogResult.Cancel Then
                Return ""
            End If
            ' Only files directly in the project folder are deleted; subfolders, including
            ' Catalog, survive, which is why Catalog gets its own check and prompt below.
            For Each ffile In Directory.GetFiles(WINCEROOT & "\3rdParty\" & VendorName_ProjectName)
                File.Delete(ffile)
            Next
        Else
            Directory.CreateDirectory(WINCEROOT & "\3rdParty\" & VendorName_ProjectName)
        End If
        If Directory.Exists(WINCEROOT & "\3rdParty\" & VendorName_ProjectName & "\Catalog") Then
            Dim result = MessageBox.Show("Deleting contents of " & vbCrLf & WINCEROOT & "\3rdParty\" & VendorName_ProjectName & "\Catalog", "CEDriverWiz", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If result = System.Windows.Forms.DialogResult.Cancel Then
                Return ""
            End If
            For Each ffile In Directory.GetFiles(WINCEROOT & "\3rdParty\" & VendorName_ProjectName & "\Catalog")
                File.Delete(ffile)
            Next
        Else
            Directory.CreateDirectory(WINCEROOT & "\3rdParty\" & VendorName_ProjectName & "\Catalog")
        End If
        Return WINCEROOT & "\3rdParty\" & VendorName_ProjectName & "\Catalog"

    End Function


    Private Sub PublishDevelopmentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowowDevProjsInCatalogToolStripMenuItem.Click
        ShowDevelopmentDriverInCatalog()
    End Sub

    Private Sub PublishToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PublishDriverToCatalog_ToolStripMenuItem.Click
        CopyDriverTo3rdParty()
    End Sub
    ''' <summary>
    ''' Copies every top-level file of &lt;StreamDir&gt;\&lt;Name&gt;_Driver into
    ''' WINCEROOT\3rdParty\&lt;Vendor&gt;_&lt;Name&gt;, with no recursion into subfolders. It uses
    ''' the `Project` fields that PublishToolStripMenuItem_Click set when the menu was opened.
    ''' </summary>
    Private Sub CopyDriverTo3rdParty()
        Dim Source As String
        Dim destination As String
        Dim ffile As String
        Dim FileInfo As FileInfo

        ' PublishDriverInCatalog runs before the existence checks; if the source or destination
        ' folder is then missing, the copy is skipped without any message.
        PublishDriverInCatalog()
        Source = project.streamdir & "\" & project.name & "_Driver"
        destination = WinceRoot & "\3rdParty\" & project.Vendor & "_" & project.name

        If Not Directory.Exists(Source) Then
            Exit Sub
        End If
        If Not Directory.Exists(destination) Then
            Exit Sub
        End If

        For Each ffile In Directory.GetFiles(Source)
            FileInfo = My.Computer.FileSystem.GetFileInfo(ffile)
            ' The two-argument File.Copy does not overwrite, so a name already present in the
            ' destination raises an IOException that is not caught here.
            File.Copy(ffile, destination & "\" & FileInfo.Name)
        Next

    End Sub



    ''' <summary>
    ''' Keeps CheckBox10 and CheckBox11 equal. Setting the other box raises this handler again, and
    ''' the busy flag makes that nested call return at once. For example, checking 10 sets the flag,
    ''' sets 11 to True (its call exits), then clears the flag.
    ''' </summary>
    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged, CheckBox10.CheckedChanged
        If CheckBox10_11_Busy Then Exit Sub
        CheckBox10_11_Busy = True
        Dim ctlMyCheckBox As CheckBox = DirectCast(sender, CheckBox)
        Dim blnChecked As Boolean = ctlMyCheckBox.Checked

        For Each ctlCheckBox In New System.Windows.Forms.CheckBox() {CheckBox10, CheckBox11}
            If ctlCheckBox IsNot ctlMyCheckBox Then ctlCheckBox.Checked = blnChecked
        Next
        CheckBox10_11_Busy = False
    End Sub



    ''' <summary>
    ''' Keeps CheckBox2 to CheckBox6 equal, then updates their dependents. After mirroring,
    ''' CheckBox5 always matches the box the user changed, so it stands for the whole group in the
    ''' IOCTL lines below.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged, CheckBox5.CheckedChanged, CheckBox4.CheckedChanged, CheckBox3.CheckedChanged, CheckBox2.CheckedChanged
        If CheckBox_IO_Busy Then Exit Sub
        CheckBox_IO_Busy = True
        Dim ctlMyCheckBox As CheckBox = DirectCast(sender, CheckBox)
        Dim blnChecked As Boolean = ctlMyCheckBox.Checked

        For Each ctlCheckBox In New System.Windows.Forms.CheckBox() {CheckBox2, CheckBox3, CheckBox4, CheckBox5, CheckBox6}
            If ctlCheckBox IsNot ctlMyCheckBox Then ctlCheckBox.Checked = blnChecked
        Next
        ' Clearing the group also clears and disables CheckBox16 and CheckBox7. Checking it
        ' re-enables CheckBox7, but re-enables CheckBox16 only while radC7 is selected.
        If Not blnChecked Then
            CheckBox16.Checked = False
            CheckBox16.Enabled = False
            CheckBox7.Checked = False
            CheckBox7.Enabled = False
        Else
            CheckBox7.Enabled = True
            If radC7.Checked Then CheckBox16.Enabled = True
        End If
        chkSimpleIOCTLs.Enabled = CheckBox5.Checked
        chkNoIOCTLs.Enabled = CheckBox5.Checked
        chkAdavncedIOCTLs.Enabled = CheckBox5.Checked
        chkPowerIOCTLs.Enabled = CheckBox5.Checked And Not chkNoIOCTLs.Checked
        chkPowerIOCTLsImplemented.Enabled = CheckBox5.Checked And Not chkNoIOCTLs.Checked
        If Not CheckBox5.Checked Then
            ' Setting this raises chkNoIOCTLs_CheckedChanged, which disables chkTestIOCTLs and,
            ' through its EnabledChanged handler, clears it.
            chkNoIOCTLs.Checked = True
        End If
        CheckBox_IO_Busy = False
    End Sub

    ''' <summary>
    ''' Device context gates the open-context, registry and buffer options; unchecking clears them.
    ''' Clearing chkOpenContext runs its own handler, which also drops the open-context buffer.
    ''' </summary>
    Private Sub chkDeviceContext_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDeviceContext.CheckedChanged
        Label30.Enabled = chkDeviceContext.Checked
        MaxDevContext.Enabled = chkDeviceContext.Checked
        chkRegistry.Enabled = chkDeviceContext.Checked
        chkDeviceContextBuffer.Enabled = chkDeviceContext.Checked
        If Not chkDeviceContext.Checked Then
            chkOpenContext.Checked = False
            chkOpenContext.Enabled = False
            chkRegistry.Checked = False
            chkDeviceContextBuffer.Checked = False
            Label31.Enabled = False
            MaxOpenContext.Enabled = False
        Else
            chkOpenContext.Enabled = True
        End If
        ' Runs after chkOpenContext's handler may have changed chkNotOpenContext, so the final
        ' value always equals chkDeviceContext.Checked.
        If Not chkDeviceContext.Checked Then
            chkNotOpenContext.Checked = False
        Else
            chkNotOpenContext.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' chkNotOpenContext becomes the inverse of chkOpenContext only while the device-context buffer
    ''' is selected; otherwise it is False. For example, with the buffer on, unchecking open context
    ''' sets it to True.
    ''' </summary>
    Private Sub chkOpenContext_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOpenContext.CheckedChanged
        Label31.Enabled = chkOpenContext.Checked
        MaxOpenContext.Enabled = chkOpenContext.Checked
        If chkDeviceContextBuffer.Checked Then
            chkNotOpenContext.Checked = Not chkOpenContext.Checked
        Else
            chkNotOpenContext.Checked = False
        End If

        If chkOpenContext.Checked Then
            chkOpenContextBuffer.Enabled = True
        Else
            ' Clearing the open-context buffer raises its CheckedChanged handler, which recomputes
            ' chkNoBuffer.
            chkOpenContextBuffer.Enabled = False
            chkOpenContextBuffer.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Same mirroring pattern as CheckBox10 and CheckBox11, for CheckBox8 and CheckBox9 with their
    ''' own busy flag.
    ''' </summary>
    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged, CheckBox8.CheckedChanged
        If CheckBox9_8_Busy Then Exit Sub
        CheckBox9_8_Busy = True
        Dim ctlMyCheckBox As CheckBox = DirectCast(sender, CheckBox)
        Dim blnChecked As Boolean = ctlMyCheckBox.Checked

        For Each ctlCheckBox In New System.Windows.Forms.CheckBox() {CheckBox9, CheckBox8}
            If ctlCheckBox IsNot ctlMyCheckBox Then ctlCheckBox.Checked = blnChecked
        Next
        CheckBox9_8_Busy = False
    End Sub

    Private Sub chkNoIOCTLs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNoIOCTLs.CheckedChanged
        ' Changing Enabled raises chkTestIOCTLs_EnabledChanged, which clears the box and greys out
        ' its button, label and description when it becomes disabled.
        If chkNoIOCTLs.Checked Then
            chkTestIOCTLs.Enabled = False
        Else
            chkTestIOCTLs.Enabled = True
        End If
    End Sub

    Private Sub chkSimpleIOCTLs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSimpleIOCTLs.CheckedChanged
        ' Any change to the simple option disables power IOCTLs, whether it was checked or
        ' unchecked; outside `building`, the EnabledChanged handler also unchecks them.
        chkPowerIOCTLs.Enabled = False
    End Sub

    Private Sub chkAdvancedIOCTLs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAdavncedIOCTLs.CheckedChanged
        chkPowerIOCTLs.Enabled = chkAdavncedIOCTLs.Checked
    End Sub

    ''' <summary>
    ''' Shared memory gates device context and its buffer. Clearing chkDeviceContext cascades
    ''' through its handler to the open-context and registry options.
    ''' </summary>
    Private Sub chkSharedMemory_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSharedMemory.CheckedChanged
        chkDeviceContext.Enabled = chkSharedMemory.Checked
        chkShared_MemoryBuffer.Enabled = chkSharedMemory.Checked
        If Not chkSharedMemory.Checked Then
            chkDeviceContext.Checked = False
            chkOpenContext.Checked = False
            chkRegistry.Checked = False
            chkShared_MemoryBuffer.Checked = False
            chkDeviceContextBuffer.Checked = False
        End If

    End Sub


    ''' <summary>
    ''' The three buffer boxes are kept mutually exclusive, and chkNoBuffer is True only when none
    ''' of them is checked. For example, checking this box while the device-context buffer is on
    ''' clears that box, whose handler recomputes chkNoBuffer; then Not(True Or False Or False)
    ''' gives False.
    ''' </summary>
    Private Sub chkShared_MemoryBuffer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShared_MemoryBuffer.CheckedChanged
        If chkShared_MemoryBuffer.Checked Then
            chkDeviceContextBuffer.Checked = False
            chkOpenContextBuffer.Checked = False
        End If
        chkNoBuffer.Checked = Not (chkShared_MemoryBuffer.Checked Or chkDeviceContextBuffer.Checked Or chkOpenContextBuffer.Checked)
    End Sub

    ''' <summary>
    ''' Same exclusivity as the shared-memory buffer, seen from the device-context buffer.
    ''' </summary>
    Private Sub chkDeviceContextBuffer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDeviceContextBuffer.CheckedChanged
        If chkDeviceContextBuffer.Checked Then
            chkShared_MemoryBuffer.Checked = False
            chkOpenContextBuffer.Checked = False
        End If
        chkNoBuffer.Checked = Not (chkShared_MemoryBuffer.Checked Or chkDeviceContextBuffer.Checked Or chkOpenContextBuffer.Checked)
    End Sub

    ''' <summary>
    ''' Exclusivity for the open-context buffer is enforced on user clicks only. Programmatic
    ''' changes to it reach chkOpenContextBuffer_CheckedChanged, which only recomputes chkNoBuffer.
    ''' </summary>
    Private Sub chkOpenContextBuffer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOpenContextBuffer.Click
        If chkOpenContextBuffer.Checked Then
            chkShared_MemoryBuffer.Checked = False
            chkDeviceContextBuffer.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Losing the device-context buffer also clears chkNotOpenContext, matching
    ''' chkOpenContext_CheckedChanged, which only sets it while that buffer is on.
    ''' </summary>
    Private Sub chkDeviceContextBuffer_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDeviceContextBuffer.CheckStateChanged
        If Not chkDeviceContextBuffer.Checked Then
            chkNotOpenContext.Checked = False
        End If
    End Sub

    Private Sub chkPowerIOCTLs_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPowerIOCTLs.CheckStateChanged
        ' Power IOCTLs gate the test option, its button and the implemented option. Disabling
        ' those controls triggers their EnabledChanged handlers, which clear them.
        If chkPowerIOCTLs.Checked Then
            chkTestPowerIOCTLs.Enabled = True
            cmdPowerIOCTLs.Enabled = True
        Else
            chkTestPowerIOCTLs.Enabled = False
            cmdPowerIOCTLs.Enabled = False
        End If

        If chkPowerIOCTLs.Checked Then
            chkPowerIOCTLsImplemented.Enabled = True
        Else
            chkPowerIOCTLsImplemented.Enabled = False
        End If

    End Sub

    Private Sub chkPowerIOCTLs_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPowerIOCTLs.EnabledChanged
        ' Outside `building`, disabling the box also unchecks it, so a greyed-out option is never
        ' left selected; while `building` is set, the check state is kept.
        If building Then Exit Sub
        If Not chkPowerIOCTLs.Enabled Then
            chkPowerIOCTLs.Checked = False
        End If
    End Sub

    Private Sub chkTestIOCTLs_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTestIOCTLs.EnabledChanged
        If building Then Exit Sub

        ' Uncheck first, then make the button, label and description follow the box's enabled
        ' state.
        If Not chkTestIOCTLs.Enabled Then
            chkTestIOCTLs.Checked = False
        End If
        cmdIOCTLs.Enabled = chkTestIOCTLs.Enabled
        Label23.Enabled = chkTestIOCTLs.Enabled
        txtTestIOCTLSDescription.Enabled = chkTestIOCTLs.Enabled


    End Sub
    Private Sub chkTestPowerIOCTLs_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTestPowerIOCTLs.EnabledChanged
        If building Then Exit Sub
        ' Same rule as chkTestIOCTLs: a disabled test-power option is unchecked unless `building`
        ' is set.
        If Not chkTestPowerIOCTLs.Enabled Then
            chkTestPowerIOCTLs.Checked = False
        End If
        cmdPowerIOCTLs.Enabled = chkTestIOCTLs.Enabled
        Label32.Enabled = chkTestPowerIOCTLs.Enabled
        txtTestPowerIOCTLSDescription.Enabled = chkTestPowerIOCTLs.Enabled

    End Sub
    Private Sub chkPowerIOCTLSImplemented_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPowerIOCTLsImplemented.EnabledChanged
        If building Then Exit Sub
        ' A disabled implemented option is unchecked unless `building` is set.
        If Not chkPowerIOCTLsImplemented.Enabled Then
            chkPowerIOCTLsImplemented.Checked = False
        End If

    End Sub
    ''' <summary>
    ''' Switches the power subproject's caption and label between the get-state app and the test
    ''' app. Checking also selects kernel mode, and radKernel's handler then checks load-at-startup.
    ''' CheckBox17 is kept as the inverse.
    ''' </summary>
    Private Sub chkPowerIOCTLsImplemented_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPowerIOCTLsImplemented.CheckedChanged
        If chkPowerIOCTLsImplemented.Checked Then
            cmdPowerIOCTLs.Text = "Create Get Power State App Subproject"
            Label32.Text = "Get Power State App"
            radKernel.Checked = True
        Else
            cmdPowerIOCTLs.Text = "Create Test Power IOCTLs Subproject"
            Label32.Text = "Test Power IOCTLs App"
        End If
        CheckBox17.Checked = Not chkPowerIOCTLsImplemented.Checked
    End Sub

    Private Sub chkRegistryImplemented_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRegistryImplemented.CheckStateChanged

    End Sub

    ''' <summary>
    ''' A disabled registry-implemented option is unchecked unless `building` is set.
    ''' </summary>
    Private Sub chkRegistryImplemented_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRegistryImplemented.EnabledChanged
        If building Then Exit Sub
        If Not chkRegistryImplemented.Enabled Then
            chkRegistryImplemented.Checked = False
        End If
    End Sub
    Private Sub chkRegistry_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRegistry.CheckStateChanged
        ' Registry-implemented is available only while registry is checked.
        If chkRegistry.Checked Then
            chkRegistryImplemented.Enabled = True
        Else
            chkRegistryImplemented.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Disabling registry clears it and disables registry-implemented; that Enabled change clears
    ''' registry-implemented in turn, unless `building` is set.
    ''' </summary>
    Private Sub chkRegistry_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRegistry.EnabledChanged
        If building Then Exit Sub
        If Not chkRegistry.Enabled Then
            chkRegistry.Checked = False
            chkRegistryImplemented.Enabled = False
        End If

    End Sub

    Private Sub radKernel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radKernel.CheckedChanged
        ' Kernel mode implies load-at-startup. Unselecting kernel leaves load-at-startup as it
        ' was.
        If radKernel.Checked Then
            chkLoadAtStartUp.Checked = True
        End If
    End Sub

    Private Sub chkDEBUGMSGZONES_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDEBUGMSGZONES.CheckedChanged
    End Sub
    Private Sub chkStd_AfxApps_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStd_AfxApps.CheckedChanged
        ' CheckBox15 is kept as the inverse of chkStd_AfxApps, as CheckBox14 is for chkStdAfx
        ' below.
        CheckBox15.Checked = Not chkStd_AfxApps.Checked
    End Sub

    Private Sub chkStdAfx_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStdAfx.CheckedChanged
        CheckBox14.Checked = Not chkStdAfx.Checked
    End Sub

    Private Sub CleanUpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CleanUpToolStripMenuItem.Click
        CleanUp()
    End Sub

    ''' <summary>
    ''' Needs the PBCONFIG environment variable and asks for confirmation. It then removes the
    ''' OSDesign BIB and REG entries, deletes &lt;Location&gt;\&lt;stream&gt; recursively, and
    ''' deletes &lt;stream&gt;*.* anywhere under &lt;Location&gt;\RelDir\&lt;PBCONFIG&gt;. A failed
    ''' tree deletion aborts before the release files are touched; a missing tree or release folder
    ''' only warns, and the method goes on.
    ''' </summary>
    Private Sub CleanUp()
        streamname = txtStreamName.Text
        Dim streamDir = txtLocation.Text & "\" & streamname
        Dim showmessageboxes As Boolean = True
        Dim PBCONFIG As String = System.Environment.GetEnvironmentVariable("PBCONFIG")
        Dim result As System.Windows.Forms.DialogResult
        Dim OSPBCONFIG As String
        Dim OSDesignReleaseDir
        Dim Success As Boolean


        ' VB compares Nothing as equal to "", so evaluating both sides of the non-short-circuit Or
        ' raises no error when the variable is unset.
        If PBCONFIG Is Nothing Or PBCONFIG = "" Then
            MessageBox.Show("This option must be run under an OS project", "CEDriverWiz", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Spaces become underscores to build the release folder name; for example, "My Design
        ' Release" becomes RelDir\My_Design_Release.
        OSPBCONFIG = PBCONFIG.Replace(" ", "_")
        OSDesignReleaseDir = txtLocation.Text & "\" & "RelDir" & "\" & OSPBCONFIG

        result = MessageBox.Show("Removing the subproject tree: " & streamname & "  ..." & vbCrLf & _
                            "- All of its subprojects" & vbCrLf & _
                            "- Its OSDesign BIB and Reg entries." & vbCrLf & _
                            "- As well as its built driver .dll and .exes files (" & streamname & "*.*) in the OS Release folder" & vbCrLf & vbCrLf & _
                             "WARNING: " & vbCrLf & _
                             "Make sure that the subproject tree: " & streamname & vbCrLf & _
                             "And all of its subprojects have been removed from the OS Subprojects and Solution before proceeding" & vbCrLf & vbCrLf & _
                            "OK to proceed?", "CEDriverWiz", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)

        If result = Windows.Forms.DialogResult.OK Then
            Success = RemoveBIBREG_OSDesignEntries()
            If (Directory.Exists(streamDir)) Then
                Try
                    My.Computer.FileSystem.DeleteDirectory(streamDir, FileIO.DeleteDirectoryOption.DeleteAllContents)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("Removal of " & streamname & " tree failed." & vbCrLf & vbCrLf & _
                                    "Make that the tree is removed from OS Subprojects" & vbCrLf & _
                                    "Make sure all files and folders from it are closed.", "CEdriverWiz: Clean", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End Try
            Else
                MessageBox.Show("Removal of " & streamname & " tree didn't proceed as subproject tree desn't exist under the OS.", "CEDriverWiz", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            If Directory.Exists(OSDesignReleaseDir) Then
                Try
                    Dim pattern As String
                    pattern = streamname & "*.*"
                    Dim Dir As New DirectoryInfo(OSDesignReleaseDir)
                    ' Searches every subfolder of the release folder, and deletes in name order.
                    ' An exception stops the loop, and the files deleted before it stay deleted.
                    Dim qFileInfo = From FileSet In Dir.GetFiles(pattern, System.IO.SearchOption.AllDirectories) _
                                    Where FileSet.Name <> "" _
                            Order By FileSet.Name
                                    Select FileSet
                    For Each _FileInfo As FileInfo In qFileInfo
                        _FileInfo.Delete()
                    Next

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("Removal of all " & streamname & "  files (" & streamname & "*.*) in Release Directory failed." & vbCrLf & vbCrLf & _
                                    "Make sure all files and folders from it are closed.", "CEDriverWiz: Clean", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Exit Sub
                End Try
            Else
                MessageBox.Show("Removal of " & streamname & " files in Release Directory didn't proceed as the Release Directory wasn't found.", "CEDriverWiz", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            ' showmessageboxes is set True above and never changed here, so the completion message
            ' always appears after a confirmed run that was not aborted.
            If showmessageboxes Then
                MessageBox.Show("Done Clean up for " & streamname, "CEDriverWiz", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub



    ''' <summary>
    ''' Standard and professional are kept inverse. The two "implemented" options are shown only in
    ''' professional mode; hiding them does not change their check state.
    ''' </summary>
    Private Sub chkProffessional_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProfesional.CheckedChanged
        chkStandard.Checked = Not chkProfesional.Checked
        chkPowerIOCTLsImplemented.Visible = chkProfesional.Checked
        chkRegistryImplemented.Visible = chkProfesional.Checked

    End Sub

    Private Sub SetStandardModeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetStandardModeToolStripMenuItem.Click
        ' The caption is set before the toggle, so it names the mode the next click will switch
        ' to. For example, clicking while professional shows "Set Professional Mode" and then
        ' switches to standard.
        If chkProfesional.Checked Then
            SetStandardModeToolStripMenuItem.Text = "&Set Professional Mode"
        Else
            SetStandardModeToolStripMenuItem.Text = "&Set Standard Mode"
        End If
        chkProfesional.Checked = Not chkProfesional.Checked

    End Sub

    Private Sub chkOpenContextBuffer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOpenContextBuffer.CheckedChanged
        chkNoBuffer.Checked = Not (chkShared_MemoryBuffer.Checked Or chkDeviceContextBuffer.Checked Or chkOpenContextBuffer.Checked)

    End Sub

    Private Sub FileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileToolStripMenuItem.Click

        ' Rebuilt each time the File menu is clicked, so the Clean Up caption tracks the current
        ' stream name and the item is hidden while the name is empty.
        If txtStreamName.Text <> "" Then
            CleanUpToolStripMenuItem.Visible = True
            CleanUpToolStripMenuItem.Text = "&Remove " & txtStreamName.Text & " SubProjects and built components."
        Else
            CleanUpToolStripMenuItem.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Runs when the Publish menu is clicked and decides which subitems are usable. Show-in-catalog
    ''' needs &lt;Loc&gt;\&lt;S&gt;\dirs, &lt;S&gt;.pbcxml and &lt;S&gt;.pbpxml under
    ''' &lt;S&gt;_Driver. Publish needs &lt;S&gt;DriverOnly.pbcxml and &lt;S&gt;.pbpxml; for
    ''' example, S = "Foo" checks Foo_Driver\FooDriverOnly.pbcxml. Unpublish needs the 3rdParty
    ''' Catalog folder.
    ''' </summary>
    Private Sub PublishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PublishToolStripMenuItem.Click
        Dim Location As String
        Dim StreamName As String
        Dim ProjName As String

        StreamName = txtStreamName.Text
        Location = txtLocation.Text
        ShowowDevProjsInCatalogToolStripMenuItem.Enabled = False

        If Directory.Exists(Location & "\" & StreamName) Then
            If File.Exists(Location & "\" & StreamName & "\" & "dirs") Then
                If Directory.Exists(Location & "\" & StreamName & "\" & StreamName & "_Driver") Then
                    If File.Exists(Location & "\" & StreamName & "\" & StreamName & "_Driver\" & StreamName & ".pbcxml") Then
                        If File.Exists(Location & "\" & StreamName & "\" & StreamName & "_Driver\" & StreamName & ".pbpxml") Then
                            ShowowDevProjsInCatalogToolStripMenuItem.Enabled = True
                        End If
                    End If
                End If
            End If
        End If

        PublishDriverToCatalog_ToolStripMenuItem.Enabled = False
        If Directory.Exists(Location & "\" & StreamName) Then

            If Directory.Exists(Location & "\" & StreamName & "\" & StreamName & "_Driver") Then
                If File.Exists(Location & "\" & StreamName & "\" & StreamName & "_Driver\" & StreamName & "DriverOnly.pbcxml") Then
                    If File.Exists(Location & "\" & StreamName & "\" & StreamName & "_Driver\" & StreamName & ".pbpxml") Then
                        PublishDriverToCatalog_ToolStripMenuItem.Enabled = True
                    End If
                End If
            End If
        End If
        ' These assignments feed CopyDriverTo3rdParty, so the Publish menu must have been opened
        ' with the current text box values before that item is used.
        Project.Name = txtStreamName.Text
        Project.StreamDir = txtLocation.Text & "\" & Project.Name
        Project.Vendor = txtVendor.Text
        ProjName = Project.Vendor & "_" & Project.name

        UnpublishDriverInCatalogToolStripMenuItem.Enabled = False
        If Directory.Exists(WINCEROOT & "\3rdParty\" & ProjName & "\Catalog") Then
            UnpublishDriverInCatalogToolStripMenuItem.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Deletes WINCEROOT\3rdParty\&lt;Vendor&gt;_&lt;Name&gt;\Catalog and all its contents after
    ''' confirmation, and keeps the project folder. Each missing level is reported separately, and
    ''' the method stops at the first one.
    ''' </summary>
    Private Sub UnpublishDriverInCatalogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnpublishDriverInCatalogToolStripMenuItem.Click
        Dim ProjName As String
        Project.Name = txtStreamName.Text
        Project.StreamDir = txtLocation.Text & "\" & Project.Name
        Project.Vendor = txtVendor.Text
        ProjName = Project.Vendor & "_" & Project.Name

        If Not Directory.Exists(WINCEROOT) Then
            MessageBox.Show("WINCEROOT: " & WINCEROOT & " Doesn't exist." & vbCrLf & "Aborting action", "CEDriverWiz", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If Not Directory.Exists(WINCEROOT & "\3rdParty") Then
            MessageBox.Show("WINCEROOT\3rdParty: " & WINCEROOT & "\3rdParty directory doesn't exist." & vbCrLf & "Aborting action", "CEDriverWiz", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The empty Then branch means only the missing-folder case acts here.
        If Directory.Exists(WINCEROOT & "\3rdParty\" & ProjName) Then
        Else
            MessageBox.Show("WINCEROOT\3rdParty\Vendor: " & WINCEROOT & "\3rdParty\" & ProjName & "  directory doesn't exist." & vbCrLf & "Aborting action", "CEDriverWiz", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If Directory.Exists(WINCEROOT & "\3rdParty\" & ProjName & "\Catalog") Then
            Dim result = MessageBox.Show("Deleting contents of " & vbCrLf & WINCEROOT & "\3rdParty\" & ProjName & "\Catalog", "CEDriverWiz", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If result = System.Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            Directory.Delete(WINCEROOT & "\3rdParty\" & ProjName & "\Catalog", True)
        Else
            MessageBox.Show("WINCEROOT\3rdParty\Vendor\Catalog: " & WINCEROOT & "\3rdParty\" & ProjName & "\Catalog  directory doesn't exist." & vbCrLf & "Aborting action", "CEDriverWiz", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        ContentAboutBox1.ShowDialog()
    End Sub
    ''' <summary>
    ''' Each link item copies a fixed web address to the clipboard and then shows the text read back
    ''' from the clipboard; no browser is opened.
    ''' </summary>
    Friend Sub WebAddressToClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Clipboard.SetText("http://componentwiz.example")
        MessageBox.Show(Clipboard.GetText() & vbCrLf & vbCrLf & "Paste URL into a web browser", "Clipboard contents is now:", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' One handler serves both the driver and component wizard web menu items, so both copy the
    ''' same address.
    ''' </summary>
    Friend Sub CEDriverWizWebToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CEDriverWizWebToolStripMenuItem.Click, CEComponentWizWebToolStripMenuItem.Click
        Clipboard.SetText("http://driverwiz.example")
        MessageBox.Show(Clipboard.GetText() & vbCrLf & vbCrLf & "Paste URL into a web browser", "Clipboard contents is now:", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    Friend Sub JallabexcomWebToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JallabexcomWebToolStripMenuItem.Click
        Clipboard.SetText("http://www.devices-community.example")
        MessageBox.Show(Clipboard.GetText() & vbCrLf & vbCrLf & "Paste URL into a web browser", "Clipboard contents is now:", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ObritraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ObritraToolStripMenuItem.Click
        Clipboard.SetText("http://www.vendor-company.example")
        MessageBox.Show(Clipboard.GetText() & vbCrLf & vbCrLf & "Paste URL into a web browser", "Clipboard contents is now:", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Friend Sub CEDriverWizTemplatesWebToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CEDriverWizTemplatesWebToolStripMenuItem.Click
        Clipboard.SetText("http://driverwiztemplates.example")
        MessageBox.Show(Clipboard.GetText() & vbCrLf & vbCrLf & "Paste URL into a web browser", "Clipboard contents is now:", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub CEDriverWizTwitterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CEDriverWizTwitterToolStripMenuItem.Click
        Clipboard.SetText("http://twitter.driverwiz.example")
        MessageBox.Show(Clipboard.GetText() & vbCrLf & vbCrLf & "Paste URL into a web browser", "Clipboard contents is now:", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub Embedded101comWebToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Embedded101comWebToolStripMenuItem.Click
        Clipboard.SetText("http://www.embedded101.example")
        MessageBox.Show(Clipboard.GetText() & vbCrLf & vbCrLf & "Paste URL into a web browser", "Clipboard contents is now:", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
