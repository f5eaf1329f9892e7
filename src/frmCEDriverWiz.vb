' Declares the wizard form's shared state: the Windows Forms and PowerPacks controls it exposes
' with events, fixed folder and file names, default settings and working collections, plus
' construction and disposal. The constructor builds the control tree through InitializeComponent,
' and Dispose releases the component container before handing off to the base form. Every field
' here belongs to the whole partial class, so its initial value is what any handler sees until
' something assigns it.
Imports System.IO.Compression
Imports System.Security.Permissions
Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCEDriverWiz
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents and Friend, so any part of this partial class can attach
    ''' handlers with a Handles clause and other code in the assembly can reach it; each field stays
    ''' Nothing until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtLocation As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtProject As System.Windows.Forms.TextBox
    Friend WithEvents txtDriverDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtStreamName As System.Windows.Forms.TextBox
    Friend WithEvents txtStreamPrefix As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdDriver As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkTestApp As System.Windows.Forms.CheckBox
    Friend WithEvents chkSimpleTest As System.Windows.Forms.CheckBox
    Friend WithEvents chkReload As System.Windows.Forms.CheckBox
    Friend WithEvents chkUserMode As System.Windows.Forms.CheckBox
    Friend WithEvents chkDriver As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtTestIOCTLSDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtTestDriverDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtTestDriverLoadedDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtDynamicLoadDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtUserModeLoadDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents txtUnloadDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents chkUnloadDriver As System.Windows.Forms.CheckBox
    Friend WithEvents cmdUserMode As System.Windows.Forms.Button
    Friend WithEvents cmdBasicTest As System.Windows.Forms.Button
    Friend WithEvents cmdTestApp As System.Windows.Forms.Button
    Friend WithEvents cmdDynamicLoad As System.Windows.Forms.Button
    Friend WithEvents cmdIOCTLs As System.Windows.Forms.Button
    Friend WithEvents cmdUnload As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkTestIOCTLs As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmdAll As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Declared as a RadioButton despite its prefix, so with AutoCheck on, checking it clears the
    ''' other radio buttons in the same container instead of toggling on its own.
    ''' </summary>
    Friend WithEvents chkSimpleIOCTLs As System.Windows.Forms.RadioButton
    Friend WithEvents Embedded101comWebToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KernelUserModeGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents radUserMode As System.Windows.Forms.RadioButton
    Friend WithEvents radKernel As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' These three are RadioButtons as well, so within one container at most one of them is checked
    ''' at a time when AutoCheck is on.
    ''' </summary>
    Friend WithEvents chkDEBUGMSG As System.Windows.Forms.RadioButton
    Friend WithEvents chkRETAILMSG As System.Windows.Forms.RadioButton
    Friend WithEvents chkDEBUGMSGZONES As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxIOCTLS As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxDriverMSGS As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonNoDriverMessages As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' PowerPacks line and rectangle shapes draw only when parented by a ShapeContainer, which is
    ''' itself a control on the form.
    ''' </summary>
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents chkRegistry As System.Windows.Forms.CheckBox
    Friend WithEvents chkDeviceContextBuffer As System.Windows.Forms.CheckBox
    Friend WithEvents chkShared_MemoryBuffer As System.Windows.Forms.CheckBox
    Friend WithEvents chkOpenContextBuffer As System.Windows.Forms.CheckBox
    Friend WithEvents chkNotOpenContext As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxAppMSGS As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' RadioButton4, chkAPPRETAILMSG, chkAPPDEBUGMSG and chkAppwprintf follow the same radio
    ''' grouping rule, exclusive only among buttons sharing a parent container.
    ''' </summary>
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents chkAPPRETAILMSG As System.Windows.Forms.RadioButton
    Friend WithEvents chkAPPDEBUGMSG As System.Windows.Forms.RadioButton
    Friend WithEvents chkWprintf As System.Windows.Forms.RadioButton
    Friend WithEvents chkAppwprintf As System.Windows.Forms.RadioButton
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents chkTestPowerIOCTLs As System.Windows.Forms.CheckBox
    Friend WithEvents txtTestPowerIOCTLSDescription As System.Windows.Forms.TextBox
    Friend WithEvents cmdPowerIOCTLs As System.Windows.Forms.Button
    Friend WithEvents chkStd_AfxApps As System.Windows.Forms.CheckBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents RectangleShape4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents chkPowerIOCTLsImplemented As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegistryImplemented As System.Windows.Forms.CheckBox
    Friend WithEvents chkLoadAtStartUp As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CleanUpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents chkStandard As System.Windows.Forms.CheckBox
    Friend WithEvents chkProfesional As System.Windows.Forms.CheckBox
    Friend WithEvents SetStandardModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkNoBuffer As System.Windows.Forms.CheckBox
    Friend WithEvents UnpublishDriverInCatalogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ObritraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CEDriverWizTemplatesWebToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CEDriverWizTwitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label12 As System.Windows.Forms.Label

    Dim dg As Integer = 0

    ''' <summary>
    ''' OldStream also seeds streamName below, so the two hold the same text until streamName is
    ''' reassigned.
    ''' </summary>
    Const OldStream As String = "StreamDriver"
    Const OldPrefix As String = "%%%"
    Const FiltersFile As String = "Project.Filters.txt"
    Const SourcesDir As String = "Sources"

    Const myPassword As String = "<archive-password>"

    Const IGNORE_LINE As String = "%_IGNORE%"
    Const AutoLaunchDir As String = "AutoLaunch"
    ''' <summary>
    ''' These names contain no path separator, so each names a single folder level rather than a
    ''' full path.
    ''' </summary>
    Const DriverSourceDir As String = "StreamDriver_Driver"
    Const BasicAppSourceDir As String = "StreamDriverBasicTestApp"
    Const IOCTLsSourceDir As String = "StreamDriverTestIOCTLSApp"
    Const PowerIOCTLsSourceDir As String = "StreamDriverTestPowerIOCTLSApp"
    Const GetPowerStateSourceDir As String = "StreamDriverGetPowerStateApp"
    Const KernelModeSourceDir As String = "StreamDriverReloadApp"
    Const TestAppSourceDir As String = "StreamDriverTestApp"
    Const UnloadSourceDir As String = "StreamDriverUnloadApp"
    Const UserModeSourceDir As String = "StreamDriverLoadApp"
    Const ContentWizDir As String = "ContentWizApp"

    Const PostLinkBatchFile As String = "PostLink.bat"
    Const SourcesZipFileName As String = "ReSources.Zip"

    ''' <summary>
    ''' Starts empty, so any path built from it before assignment has no driver folder component.
    ''' </summary>
    Dim DriverDir As String = ""
    ''' <summary>
    ''' Initialized from the OldStream constant rather than a literal, so changing that constant
    ''' changes this default too.
    ''' </summary>
    Dim streamName As String = OldStream
    Dim IOCTLSwitch As String = ""


    ''' <summary>
    ''' Non-generic stacks hold Object, so popped items need a cast; Pop or Peek on an empty stack
    ''' throws InvalidOperationException.
    ''' </summary>
    Dim TempStore As New Stack()
    Dim OptionsStore As New Stack()
    Dim OptionsFinalStore As New Stack()
    ''' <summary>
    ''' WINCEROOT and WINCEVER are initialized separately, so changing one default does not change
    ''' the other even though the root path ends with the version text.
    ''' </summary>
    Friend WINCEROOT As String = "C:\WINCE600"
    Dim WINCEVER As String = "WINCE600"
    Dim ProjectIsOneDeep As Boolean = False
    Public Const ResourcesDir As String = "Resources"

    ''' <summary>
    ''' Held as strings, not integers, so arithmetic on them needs a conversion; both start at "1".
    ''' </summary>
    Dim maxDevices As String = "1"
    Dim maxOpen As String = "1"


    ''' <summary>
    ''' Defaults to TargetType.Program until reassigned.
    ''' </summary>
    Private ProjectType As TargetType = TargetType.Program
    ''' <summary>
    ''' CodeSegments is an ordered list that allows duplicates, while the two dictionaries keyed by
    ''' string map each key to one flag and one control; Add with an existing key throws
    ''' ArgumentException.
    ''' </summary>
    Private CodeSegments As New List(Of String)
    Private CodeSegmentsFlags As New Dictionary(Of String, Boolean)
    Private CodeSegmentsControls As New Dictionary(Of String, Control)
    Private LastProjectSourceDir As String = ""
    Private LastProjectDestinationDir As String = ""

    Private lastProjectFilename As String = ""
    Private lastProjectType As String = ""
    Private currentProject As String = ""

    Public Prompt As String = ""
    ''' <summary>
    ''' New Boolean(0) {} gives an upper bound of 0, so the array has exactly one element, initially
    ''' False.
    ''' </summary>
    Dim InCodeFlags() As Boolean = New Boolean(0) {}

    Dim dosame As Boolean = False

    ''' <summary>
    ''' A field of the form's own type; it starts as Nothing and no instance is created here.
    ''' </summary>
    Dim frm As frmCEDriverWiz

    Dim doingAll As Boolean = False
    Dim SubProjectList As String = ""

    Dim cntr As Integer = 0
    Dim MaxHeight As Integer = 1
    Dim counter As Integer = 0

    ''' <summary>
    ''' These flags all start False and are plain fields, not synchronized, so they are meaningful
    ''' only on the thread that reads and writes them.
    ''' </summary>
    Dim CheckBox10_11_Busy As Boolean = False
    Dim CheckBox_IO_Busy As Boolean = False
    Dim CheckBox9_8_Busy As Boolean = False
    Dim building As Boolean = False

    ''' <summary>
    ''' VB runs the field initializers above before this body, so defaults such as WINCEROOT and
    ''' streamName are already set when InitializeComponent creates and lays out the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees MyBase.Dispose runs even if disposing the component container
        ' throws.
        Try
            ' disposing is False when called from the finalizer, and AndAlso skips the container
            ' then, so other managed objects are not touched; the Nothing check covers a form
            ' whose container was never assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
