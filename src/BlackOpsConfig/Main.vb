' Declares a Windows Forms window whose controls (tab pages, check boxes, combo boxes, numeric
' spinners, text boxes, picture boxes, menus, dialogs and a timer) are held as WithEvents fields.
' It also declares a Win32 import for reading the signed-in user's name, a constructor that builds
' the layout through InitializeComponent, and disposal of the component container. No state is
' shared beyond the control fields themselves, and the only ordering rule is that
' InitializeComponent must run before any field is read.
Namespace BlackOpsConfig
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is Friend, so other code in the same assembly can read and set control
    ''' values directly. Because each is declared WithEvents, Handles clauses bind to whatever
    ''' instance the field holds, and assigning a new control to a field moves those handlers from
    ''' the old instance to the new one.
    ''' </summary>
    Friend WithEvents pgMain As System.Windows.Forms.TabControl
    Friend WithEvents pgCommonSettings As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pgNameCreator As System.Windows.Forms.TabPage
    Friend WithEvents txtDesc As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cbReadOnly As System.Windows.Forms.CheckBox
    Friend WithEvents cbAllowDL As System.Windows.Forms.CheckBox
    Friend WithEvents cbGameMus As System.Windows.Forms.CheckBox
    Friend WithEvents cbFullSc As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The menu strip's File, Edit and Help items appear twice, here and again under names ending
    ''' in 1, so any handler must be attached to the copy that is actually placed on the strip to
    ''' receive clicks.
    ''' </summary>
    Friend WithEvents MnuStrTitleBar As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents grCreateAName As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblPlName As System.Windows.Forms.Label
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents txtClanTag As System.Windows.Forms.TextBox
    Friend WithEvents txtPlName As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblClanTag As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnCopyName As System.Windows.Forms.Button
    Friend WithEvents btnClanTag As System.Windows.Forms.Button
    Friend WithEvents tpGraphics As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Check box state is read through Checked as a Boolean, so any setting stored as 0 or 1 must
    ''' be converted in both directions when loading or saving.
    ''' </summary>
    Friend WithEvents cbSnapshot As System.Windows.Forms.CheckBox
    Friend WithEvents cbLagometer As System.Windows.Forms.CheckBox
    Friend WithEvents cbBreath As System.Windows.Forms.CheckBox
    Friend WithEvents cbJump As System.Windows.Forms.CheckBox
    Friend WithEvents cbVSync As System.Windows.Forms.CheckBox
    Friend WithEvents cbGlow As System.Windows.Forms.CheckBox
    Friend WithEvents cbBullImp As System.Windows.Forms.CheckBox
    Friend WithEvents cbSpecMap As System.Windows.Forms.CheckBox
    Friend WithEvents cbShadows As System.Windows.Forms.CheckBox
    Friend WithEvents cbSmoke As System.Windows.Forms.CheckBox
    Friend WithEvents cbCrosshair As System.Windows.Forms.CheckBox
    Friend WithEvents cbHeatDist As System.Windows.Forms.CheckBox
    Friend WithEvents cbHUD As System.Windows.Forms.CheckBox
    Friend WithEvents cbDynEnv As System.Windows.Forms.CheckBox
    Friend WithEvents cbRagdoll As System.Windows.Forms.CheckBox
    Friend WithEvents cbDoF As System.Windows.Forms.CheckBox
    Friend WithEvents cbWater As System.Windows.Forms.CheckBox
    Friend WithEvents cbFlame As System.Windows.Forms.CheckBox
    Friend WithEvents cbBulletShells As System.Windows.Forms.CheckBox
    Friend WithEvents cbBlood As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' For these combo boxes, SelectedIndex is -1 and SelectedItem is Nothing while nothing is
    ''' chosen, so code that reads them must handle the empty selection before converting the text
    ''' into a setting.
    ''' </summary>
    Friend WithEvents cbTexFilt As System.Windows.Forms.ComboBox
    Friend WithEvents cbTexQual As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cbAspRatio As System.Windows.Forms.ComboBox
    Friend WithEvents cbRefRate As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, and assigning a value outside Minimum..Maximum throws
    ''' ArgumentOutOfRangeException instead of clamping. A number loaded from a file must therefore
    ''' be range-checked first; for example, with Maximum 16, loading 32 would throw.
    ''' </summary>
    Friend WithEvents numAASamp As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents numAnisFilt As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cbReso As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents numYOU As System.Windows.Forms.NumericUpDown
    Friend WithEvents numRagdoll As System.Windows.Forms.NumericUpDown
    Friend WithEvents numChat As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents numUAV As System.Windows.Forms.NumericUpDown
    Friend WithEvents numLights As System.Windows.Forms.NumericUpDown
    Friend WithEvents numChatLines As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtGPUName As System.Windows.Forms.TextBox
    Friend WithEvents cbMotionBlur As System.Windows.Forms.CheckBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents pbImgPrev As System.Windows.Forms.PictureBox
    Friend WithEvents tpEditConfig As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    ''' <summary>
    ''' The RichTextBox exposes its contents through Text, and Lines splits that text on line
    ''' breaks, which gives per-line access when the text is treated as a list of settings.
    ''' </summary>
    Friend WithEvents txtConfigBox As System.Windows.Forms.RichTextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemindMeToSaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackgroundColourToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms a choice; Color is meaningful
    ''' only after that result.
    ''' </summary>
    Friend WithEvents BackgroundColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents cbMultiThread As System.Windows.Forms.CheckBox
    Friend WithEvents cbMultiGPU As System.Windows.Forms.CheckBox
    Friend WithEvents cbDrawFPS As System.Windows.Forms.CheckBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents numMaxFPS As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents numRate As System.Windows.Forms.NumericUpDown
    Friend WithEvents numPacketDup As System.Windows.Forms.NumericUpDown
    Friend WithEvents numSnaps As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMaxPackets As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' An OpenFileDialog selects files, not folders, so a directory has to be derived from the
    ''' FileName it returns.
    ''' </summary>
    Friend WithEvents brwfldr As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread only while Enabled is True, so its
    ''' handler may touch the controls above directly, but it also blocks the window for as long as
    ''' it runs.
    ''' </summary>
    Friend WithEvents tmrFix As System.Windows.Forms.Timer
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label41 As System.Windows.Forms.Label

    ''' <summary>
    ''' With the ANSI alias, the buffer must be pre-sized before the call, for example Space(256)
    ''' with nSize set to 256. On success the return is nonzero and nSize becomes the character
    ''' count including the terminating null. For a user named abc, nSize comes back as 4, so
    ''' Left(buffer, nSize - 1) yields the name. If the buffer is too small, the return is zero and
    ''' nSize is set to the required size.
    ''' </summary>
    Declare Function GetUserName Lib "advapi32.dll" Alias "GetUserNameA" (ByVal lpBuffer As String, ByRef nSize As Integer) As Integer

    ''' <summary>
    ''' All control fields stay Nothing until InitializeComponent returns, so no other form code may
    ''' run against them before this constructor finishes.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally guarantees that the base form releases its window handle and child
        ' controls even if disposing the container throws.
        Try
            ' When disposing is False the call comes from finalization, where other managed
            ' objects may already be finalized and must not be touched. _components can also be
            ' Nothing when no non-visual component needed a container.
            If disposing AndAlso _components IsNot Nothing Then
                ' Disposing the container releases every component registered in it at once, so
                ' those components need no separate cleanup.
                _components.Dispose()
            End If
        Finally
            ' This must run last so that the base class tears down the window after the
            ' container's components have been released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
