<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainDisp
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    ' The rows of items (Cmd_SetNNN/Lbl_NNN/Lbl_TNNN, Cmd_PSetNNN/Lbl_PNNN/Lbl_PTNNN and
    ' Cmd_SetNNN/Lbl_NNN/Lbl_BNNN) are made by loops through PutRow.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Menu1 = New System.Windows.Forms.MenuStrip
        Me.Menu_File = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Upload = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Down = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_Save = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Load = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_Print = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_Exit = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Online = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Trace = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Set = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Comm = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_Change = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Help1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Help2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_Version = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.StatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Lbl_PV1 = New System.Windows.Forms.Label
        Me.Lbl_PV = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Lbl_UP = New System.Windows.Forms.Label
        Me.Lbl_DOWN = New System.Windows.Forms.Label
        Me.Lbl_SV1 = New System.Windows.Forms.Label
        Me.Lbl_SV = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Lbl_MV1 = New System.Windows.Forms.Label
        Me.Lbl_MV1_1 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Lbl_MV1_2 = New System.Windows.Forms.Label
        Me.Lbl_MV1_3 = New System.Windows.Forms.Label
        Me.Lbl_MV1_4 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar
        Me.ProgressBar4 = New System.Windows.Forms.ProgressBar
        Me.Label4 = New System.Windows.Forms.Label
        Me.Lbl_MV2 = New System.Windows.Forms.Label
        Me.Lbl_MV2_1 = New System.Windows.Forms.Label
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar
        Me.Lbl_MV2_2 = New System.Windows.Forms.Label
        Me.Lbl_MV2_3 = New System.Windows.Forms.Label
        Me.Lbl_MV2_4 = New System.Windows.Forms.Label
        Me.Lbl_MEMO1 = New System.Windows.Forms.Label
        Me.Lbl_MEMO = New System.Windows.Forms.Label
        Me.Lbl_TIME2 = New System.Windows.Forms.Label
        Me.Lbl_TIME = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Lbl_OUT1 = New System.Windows.Forms.Label
        Me.Lbl_OUT2 = New System.Windows.Forms.Label
        Me.Lbl_AT = New System.Windows.Forms.Label
        Me.Lbl_WAIT = New System.Windows.Forms.Label
        Me.Lbl_EVT1 = New System.Windows.Forms.Label
        Me.Lbl_EVT2 = New System.Windows.Forms.Label
        Me.Lbl_EVT3 = New System.Windows.Forms.Label
        Me.Lbl_EVT4 = New System.Windows.Forms.Label
        Me.Lbl_EVT5 = New System.Windows.Forms.Label
        Me.Lbl_IN1 = New System.Windows.Forms.Label
        Me.Lbl_IN2 = New System.Windows.Forms.Label
        Me.Lbl_IN3 = New System.Windows.Forms.Label
        Me.Lbl_IN4 = New System.Windows.Forms.Label
        Me.Lbl_CT1_1 = New System.Windows.Forms.Label
        Me.Lbl_CT1 = New System.Windows.Forms.Label
        Me.Lbl_CT1_2 = New System.Windows.Forms.Label
        Me.Lbl_CT2_1 = New System.Windows.Forms.Label
        Me.Lbl_CT2 = New System.Windows.Forms.Label
        Me.Lbl_CT2_2 = New System.Windows.Forms.Label
        Me.Lbl_ONLINE = New System.Windows.Forms.Label
        Me.Lbl_STANDBY = New System.Windows.Forms.Label
        Me.Cmd_ONLINE = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Lbl_Com1 = New System.Windows.Forms.Label
        Me.Lbl_Com2 = New System.Windows.Forms.Label
        Me.Lbl_Com3 = New System.Windows.Forms.Label
        Me.Lbl_Com4 = New System.Windows.Forms.Label
        Me.Lbl_Com5 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.TabControl4 = New System.Windows.Forms.TabControl
        Me.Block1 = New System.Windows.Forms.TabPage
        Me.Block2 = New System.Windows.Forms.TabPage
        Me.Block3 = New System.Windows.Forms.TabPage
        Me.Block4 = New System.Windows.Forms.TabPage
        Me.Block5 = New System.Windows.Forms.TabPage
        Me.TabControl3 = New System.Windows.Forms.TabControl
        Me.Tab01 = New System.Windows.Forms.TabPage
        Me.Tab02 = New System.Windows.Forms.TabPage
        Me.Tab03 = New System.Windows.Forms.TabPage
        Me.Tab04 = New System.Windows.Forms.TabPage
        Me.Tab05 = New System.Windows.Forms.TabPage
        Me.Tab06 = New System.Windows.Forms.TabPage
        Me.Tab07 = New System.Windows.Forms.TabPage
        Me.Tab08 = New System.Windows.Forms.TabPage
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label_PV = New System.Windows.Forms.Label
        Me.Label_SV = New System.Windows.Forms.Label
        Me.Label_MV1 = New System.Windows.Forms.Label
        Me.Label_MV2 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Cmd_Time = New System.Windows.Forms.Button
        Me.Lbl_T2 = New System.Windows.Forms.Label
        Me.Lbl_T3 = New System.Windows.Forms.Label
        Me.Opt_01 = New System.Windows.Forms.RadioButton
        Me.Opt_02 = New System.Windows.Forms.RadioButton
        Me.Opt_03 = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Cmd_SH = New System.Windows.Forms.Button
        Me.Lbl_High1 = New System.Windows.Forms.Label
        Me.Cmd_SL = New System.Windows.Forms.Button
        Me.Lbl_Low1 = New System.Windows.Forms.Label
        Me.Cmd_Division = New System.Windows.Forms.Button
        Me.Lbl_Division1 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.Cmd_Color1 = New System.Windows.Forms.Button
        Me.Cmd_Color2 = New System.Windows.Forms.Button
        Me.Cmd_Color3 = New System.Windows.Forms.Button
        Me.Cmd_Color4 = New System.Windows.Forms.Button
        Me.Cmd_Start1 = New System.Windows.Forms.Button
        Me.Cmd_Start2 = New System.Windows.Forms.Button
        Me.Lbl_Msg = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Main = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Chart = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Dim containers() As Control = {Me.GroupBox1, Me.GroupBox6, Me.GroupBox2, Me.TabControl1, Me.TabPage1, Me.TabPage2, Me.TabPage3, _
            Me.TabControl2, Me.TabControl4, Me.TabControl3, Me.GroupBox3, Me.GroupBox4, Me.GroupBox5, Me.Menu1, Me.StatusStrip1}
        For Each c As Control In containers
            c.SuspendLayout()
        Next
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Menu1
        '
        Me.Menu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_File, Me.Menu_Online, Me.Menu_Set, Me.Menu_Help1})
        Me.Menu_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Upload, Me.Menu_Down, Me.ToolStripSeparator1, _
            Me.Menu_Save, Me.Menu_Load, Me.ToolStripSeparator2, Me.Menu_Print, Me.ToolStripSeparator3, Me.Menu_Exit})
        Me.Menu_Online.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Trace})
        Me.Menu_Set.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Comm, Me.ToolStripSeparator4, Me.Menu_Change})
        Me.Menu_Help1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Help2, Me.ToolStripSeparator5, Me.Menu_Version})
        Me.Menu1.Name = "Menu1"
        PutItem(Me.Menu_File, "Menu_File", "&File")
        PutItem(Me.Menu_Upload, "Menu_Upload", "&Upload")
        PutItem(Me.Menu_Down, "Menu_Down", "&Download")
        PutItem(Me.Menu_Save, "Menu_Save", "&Save...")
        PutItem(Me.Menu_Load, "Menu_Load", "&Load...")
        PutItem(Me.Menu_Print, "Menu_Print", "&Print...")
        PutItem(Me.Menu_Exit, "Menu_Exit", "E&xit")
        PutItem(Me.Menu_Online, "Menu_Online", "&Online")
        PutItem(Me.Menu_Trace, "Menu_Trace", "&Trace")
        PutItem(Me.Menu_Set, "Menu_Set", "&Setting")
        PutItem(Me.Menu_Comm, "Menu_Comm", "&Communication...")
        PutItem(Me.Menu_Change, "Menu_Change", "&Option...")
        PutItem(Me.Menu_Help1, "Menu_Help1", "&Help")
        PutItem(Me.Menu_Help2, "Menu_Help2", "&Help")
        PutItem(Me.Menu_Version, "Menu_Version", "&Version...")
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel1, Me.StatusLabel2, Me.StatusLabel3, Me.StatusLabel4})
        Me.StatusStrip1.Name = "StatusStrip1"
        PutItem(Me.StatusLabel1, "StatusLabel1", "")
        Me.StatusLabel1.AutoSize = False
        Me.StatusLabel1.Size = New System.Drawing.Size(40, 17)
        PutItem(Me.StatusLabel2, "StatusLabel2", "")
        Me.StatusLabel2.Spring = True
        PutItem(Me.StatusLabel3, "StatusLabel3", My.Resources.msg106)
        PutItem(Me.StatusLabel4, "StatusLabel4", My.Resources.msg087)
        '
        'GroupBox1: the monitor
        '
        Put(Me.GroupBox1, "GroupBox1", Me, 4, 28, 232, 560)
        Put(Me.Lbl_PV1, "Lbl_PV1", Me.GroupBox1, 8, 24, 40, 20, "PV")
        Put(Me.Lbl_PV, "Lbl_PV", Me.GroupBox1, 50, 16, 124, 34)
        Boxed(Me.Lbl_PV, System.Drawing.ContentAlignment.MiddleRight)
        Me.Lbl_PV.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold)
        Put(Me.Label1, "Label1", Me.GroupBox1, 178, 24, 48, 20)
        Put(Me.Lbl_UP, "Lbl_UP", Me.GroupBox1, 50, 54, 60, 18, "UP")
        Boxed(Me.Lbl_UP, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.BorderStyle.FixedSingle)
        Put(Me.Lbl_DOWN, "Lbl_DOWN", Me.GroupBox1, 114, 54, 60, 18, "DOWN")
        Boxed(Me.Lbl_DOWN, System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.BorderStyle.FixedSingle)
        Put(Me.Lbl_SV1, "Lbl_SV1", Me.GroupBox1, 8, 84, 40, 20, "SV")
        Put(Me.Lbl_SV, "Lbl_SV", Me.GroupBox1, 50, 80, 124, 28)
        Boxed(Me.Lbl_SV, System.Drawing.ContentAlignment.MiddleRight)
        Me.Lbl_SV.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Put(Me.Label2, "Label2", Me.GroupBox1, 8, 120, 40, 20, "MV1")
        Put(Me.Lbl_MV1, "Lbl_MV1", Me.GroupBox1, 50, 118, 80, 22)
        Boxed(Me.Lbl_MV1, System.Drawing.ContentAlignment.MiddleRight)
        Put(Me.Lbl_MV1_1, "Lbl_MV1_1", Me.GroupBox1, 134, 120, 24, 20, "%")
        Put(Me.ProgressBar1, "ProgressBar1", Me.GroupBox1, 8, 144, 216, 16)
        Put(Me.Lbl_MV1_2, "Lbl_MV1_2", Me.GroupBox1, 8, 162, 24, 14, "0")
        Put(Me.Lbl_MV1_3, "Lbl_MV1_3", Me.GroupBox1, 104, 162, 24, 14, "50")
        Put(Me.Lbl_MV1_4, "Lbl_MV1_4", Me.GroupBox1, 196, 162, 28, 14, "100")
        Put(Me.GroupBox6, "GroupBox6", Me.GroupBox1, 8, 180, 216, 42)
        Put(Me.ProgressBar3, "ProgressBar3", Me.GroupBox6, 6, 16, 100, 16)
        Put(Me.ProgressBar4, "ProgressBar4", Me.GroupBox6, 110, 16, 100, 16)
        Put(Me.Label4, "Label4", Me.GroupBox1, 8, 232, 40, 20, "MV2")
        Put(Me.Lbl_MV2, "Lbl_MV2", Me.GroupBox1, 50, 230, 80, 22)
        Boxed(Me.Lbl_MV2, System.Drawing.ContentAlignment.MiddleRight)
        Put(Me.Lbl_MV2_1, "Lbl_MV2_1", Me.GroupBox1, 134, 232, 24, 20, "%")
        Put(Me.ProgressBar2, "ProgressBar2", Me.GroupBox1, 8, 256, 216, 16)
        Put(Me.Lbl_MV2_2, "Lbl_MV2_2", Me.GroupBox1, 8, 274, 24, 14, "0")
        Put(Me.Lbl_MV2_3, "Lbl_MV2_3", Me.GroupBox1, 104, 274, 24, 14, "50")
        Put(Me.Lbl_MV2_4, "Lbl_MV2_4", Me.GroupBox1, 196, 274, 28, 14, "100")
        For Each bar As System.Windows.Forms.ProgressBar In New System.Windows.Forms.ProgressBar() {Me.ProgressBar1, Me.ProgressBar2, Me.ProgressBar3, Me.ProgressBar4}
            bar.Maximum = 110
        Next
        Put(Me.Lbl_MEMO1, "Lbl_MEMO1", Me.GroupBox1, 8, 300, 48, 20, "MEMO")
        Put(Me.Lbl_MEMO, "Lbl_MEMO", Me.GroupBox1, 60, 298, 70, 22)
        Boxed(Me.Lbl_MEMO, System.Drawing.ContentAlignment.MiddleRight)
        Put(Me.Lbl_TIME2, "Lbl_TIME2", Me.GroupBox1, 8, 328, 48, 20)
        Put(Me.Lbl_TIME, "Lbl_TIME", Me.GroupBox1, 60, 326, 70, 22)
        Boxed(Me.Lbl_TIME, System.Drawing.ContentAlignment.MiddleRight)
        Put(Me.Label3, "Label3", Me.GroupBox1, 134, 328, 90, 20)
        ' Lamps: three rows of five places.
        Dim lamps() As System.Windows.Forms.Label = {Me.Lbl_OUT1, Me.Lbl_OUT2, Me.Lbl_AT, Me.Lbl_WAIT, Nothing, _
            Me.Lbl_EVT1, Me.Lbl_EVT2, Me.Lbl_EVT3, Me.Lbl_EVT4, Me.Lbl_EVT5, Me.Lbl_IN1, Me.Lbl_IN2, Me.Lbl_IN3, Me.Lbl_IN4}
        Dim lampNames() As String = {"Lbl_OUT1", "Lbl_OUT2", "Lbl_AT", "Lbl_WAIT", "", _
            "Lbl_EVT1", "Lbl_EVT2", "Lbl_EVT3", "Lbl_EVT4", "Lbl_EVT5", "Lbl_IN1", "Lbl_IN2", "Lbl_IN3", "Lbl_IN4"}
        Dim lampTexts() As String = {"OUT1", "OUT2", "AT", "WAIT", "", "EV1", "EV2", "EV3", "EV4", "EV5", "DI1", "DI2", "DI3", "DI4"}
        For i As Integer = 0 To lamps.Length - 1
            If lamps(i) Is Nothing Then Continue For
            Put(lamps(i), lampNames(i), Me.GroupBox1, 8 + 43 * (i Mod 5), 360 + 26 * (i \ 5), 40, 20, lampTexts(i))
            Boxed(lamps(i), System.Drawing.ContentAlignment.MiddleCenter, System.Windows.Forms.BorderStyle.FixedSingle)
        Next
        Put(Me.Lbl_CT1_1, "Lbl_CT1_1", Me.GroupBox1, 8, 444, 40, 20, "CT1")
        Put(Me.Lbl_CT1, "Lbl_CT1", Me.GroupBox1, 50, 442, 80, 22)
        Boxed(Me.Lbl_CT1, System.Drawing.ContentAlignment.MiddleRight)
        Put(Me.Lbl_CT1_2, "Lbl_CT1_2", Me.GroupBox1, 134, 444, 24, 20, "A")
        Put(Me.Lbl_CT2_1, "Lbl_CT2_1", Me.GroupBox1, 8, 470, 40, 20, "CT2")
        Put(Me.Lbl_CT2, "Lbl_CT2", Me.GroupBox1, 50, 468, 80, 22)
        Boxed(Me.Lbl_CT2, System.Drawing.ContentAlignment.MiddleRight)
        Put(Me.Lbl_CT2_2, "Lbl_CT2_2", Me.GroupBox1, 134, 470, 24, 20, "A")
        Put(Me.Lbl_ONLINE, "Lbl_ONLINE", Me.GroupBox1, 8, 498, 106, 22, My.Resources.msg021)
        Boxed(Me.Lbl_ONLINE, System.Drawing.ContentAlignment.MiddleCenter)
        Put(Me.Lbl_STANDBY, "Lbl_STANDBY", Me.GroupBox1, 118, 498, 106, 22, My.Resources.msg023)
        Boxed(Me.Lbl_STANDBY, System.Drawing.ContentAlignment.MiddleCenter)
        Put(Me.Cmd_ONLINE, "Cmd_ONLINE", Me.GroupBox1, 8, 524, 216, 30, My.Resources.msg020)
        '
        'GroupBox2: the port settings, hidden by Timer1's first tick
        '
        Put(Me.GroupBox2, "GroupBox2", Me, 4, 590, 232, 104)
        Put(Me.Label5, "Label5", Me.GroupBox2, 8, 16, 216, 16)
        Put(Me.Lbl_Com1, "Lbl_Com1", Me.GroupBox2, 8, 34, 104, 20)
        Put(Me.Lbl_Com2, "Lbl_Com2", Me.GroupBox2, 116, 34, 108, 20)
        Put(Me.Lbl_Com3, "Lbl_Com3", Me.GroupBox2, 8, 56, 104, 20)
        Put(Me.Lbl_Com5, "Lbl_Com5", Me.GroupBox2, 116, 56, 108, 20)
        Put(Me.Lbl_Com4, "Lbl_Com4", Me.GroupBox2, 8, 78, 216, 20)
        For Each com As System.Windows.Forms.Label In New System.Windows.Forms.Label() {Me.Lbl_Com1, Me.Lbl_Com2, Me.Lbl_Com3, Me.Lbl_Com4, Me.Lbl_Com5}
            Boxed(com, System.Drawing.ContentAlignment.MiddleLeft)
        Next
        '
        'TabControl1: settings, steps and the trend chart
        '
        Put(Me.TabControl1, "TabControl1", Me, 240, 28, 776, 666)
        Put(Me.TabPage1, "TabPage1", Me.TabControl1, 4, 22, 768, 640, "Setting")
        Put(Me.TabPage2, "TabPage2", Me.TabControl1, 4, 22, 768, 640, My.Resources.msg709)
        Put(Me.TabPage3, "TabPage3", Me.TabControl1, 4, 22, 768, 640, "Trend")
        Put(Me.TabControl2, "TabControl2", Me.TabPage1, 4, 4, 420, 630)
        Put(Me.TabControl4, "TabControl4", Me.TabPage1, 428, 4, 336, 630)
        Put(Me.TabControl3, "TabControl3", Me.TabPage2, 4, 4, 760, 630)
        ' TabControl2: items 1-20, 21-40, 41-60, 61-80, 81-100 (there is no 98) and 101-107 with 359.
        Dim setPages() As System.Windows.Forms.TabPage = {Me.TabPage4, Me.TabPage5, Me.TabPage6, Me.TabPage7, Me.TabPage8, Me.TabPage9}
        Dim rows(5) As Integer
        For p As Integer = 0 To 5
            Put(setPages(p), "TabPage" & (p + 4), Me.TabControl2, 4, 22, 412, 604, "Page " & (p + 1))
        Next
        For Each n As Integer In Enumerable.Range(1, 107).Concat({359})
            If n = 98 Then Continue For
            Dim p As Integer = Math.Min((n - 1) \ 20, 5)
            Dim captionNo As Integer = If(n < 40, n + 400, If(n < 49, n + 315, If(n < 98, n + 391, If(n = 359, 191, n + 392))))
            Dim pct As Boolean = Array.IndexOf(New Integer() {18, 29, 30, 33, 34, 38, 101, 104, 105}, n) >= 0
            PutRow(setPages(p), "Cmd_Set", "Lbl_", "Lbl_T", n, 6, 8 + 28 * rows(p), 220, captionNo, If(pct, "%", ""))
            rows(p) += 1
        Next
        ' TabControl4: blocks of eight items, 318-325 to 350-357.
        Dim blocks() As System.Windows.Forms.TabPage = {Me.Block1, Me.Block2, Me.Block3, Me.Block4, Me.Block5}
        For b As Integer = 0 To 4
            Put(blocks(b), "Block" & (b + 1), Me.TabControl4, 4, 22, 328, 604, "Block " & (b + 1))
            For i As Integer = 0 To 7
                PutRow(blocks(b), "Cmd_Set", "Lbl_", "Lbl_B", 318 + 8 * b + i, 6, 8 + 28 * i, 160, _
                    If(i = 0, {695, 703, 704, 705, 706}(b), 695 + i), If(i = 5, "%", ""))
            Next
        Next
        ' TabControl3: Tab01 to Tab08, added in this order, two steps of 13 items side by side on each (Tab08 has one).
        Dim steps() As System.Windows.Forms.TabPage = {Me.Tab01, Me.Tab02, Me.Tab03, Me.Tab04, Me.Tab05, Me.Tab06, Me.Tab07, Me.Tab08}
        For t As Integer = 0 To 7
            Put(steps(t), "Tab0" & (t + 1), Me.TabControl3, 4, 22, 752, 604, My.Resources.ResourceManager.GetString("msg" & (884 + t)))
        Next
        For s As Integer = 0 To 14
            For i As Integer = 0 To 12
                Dim n As Integer = 123 + 13 * s + i
                PutRow(steps(s \ 2), "Cmd_PSet", "Lbl_P", "Lbl_PT", n, 6 + 376 * (s Mod 2), 8 + 28 * i, 200, n + 377, "")
            Next
        Next
        '
        'TabPage3: the trend chart
        '
        Put(Me.Label6, "Label6", Me.TabPage3, 48, 2, 400, 16)
        Put(Me.Label8, "Label8", Me.TabPage3, 2, 14, 44, 14)
        Put(Me.Label9, "Label9", Me.TabPage3, 2, 138, 44, 14)
        Put(Me.Label10, "Label10", Me.TabPage3, 2, 262, 44, 14)
        For Each y As System.Windows.Forms.Label In New System.Windows.Forms.Label() {Me.Label8, Me.Label9, Me.Label10}
            y.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Next
        Put(Me.PictureBox1, "PictureBox1", Me.TabPage3, 48, 20, 700, 250)
        Me.PictureBox1.MaximumSize = New System.Drawing.Size(700, 250)
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Dim ticks() As System.Windows.Forms.Label = {Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label16, _
            Me.Label17, Me.Label18, Me.Label19, Me.Label20, Me.Label21}
        For i As Integer = 0 To 10
            Put(ticks(i), "Label" & (11 + i), Me.TabPage3, 48 + 70 * i - 17, 272, 34, 14)
            ticks(i).TextAlign = System.Drawing.ContentAlignment.TopCenter
        Next
        Put(Me.Label22, "Label22", Me.TabPage3, 548, 288, 200, 16)
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Put(Me.Label_PV, "Label_PV", Me.TabPage3, 48, 292, 60, 16, "PV")
        Put(Me.Label_SV, "Label_SV", Me.TabPage3, 112, 292, 60, 16, "SV")
        Put(Me.Label_MV1, "Label_MV1", Me.TabPage3, 176, 292, 60, 16, "MV1")
        Put(Me.Label_MV2, "Label_MV2", Me.TabPage3, 240, 292, 60, 16, "MV2")
        Put(Me.Label23, "Label23", Me.TabPage3, 304, 292, 200, 16)
        Put(Me.GroupBox3, "GroupBox3", Me.TabPage3, 4, 316, 250, 132)
        Put(Me.Cmd_Time, "Cmd_Time", Me.GroupBox3, 8, 20, 110, 26)
        Put(Me.Lbl_T2, "Lbl_T2", Me.GroupBox3, 122, 23, 60, 20)
        Boxed(Me.Lbl_T2, System.Drawing.ContentAlignment.MiddleRight)
        Put(Me.Lbl_T3, "Lbl_T3", Me.GroupBox3, 186, 25, 58, 16)
        Put(Me.Opt_01, "Opt_01", Me.GroupBox3, 8, 54, 234, 22, "Scale 1")
        Put(Me.Opt_02, "Opt_02", Me.GroupBox3, 8, 78, 234, 22, "Scale 2")
        Put(Me.Opt_03, "Opt_03", Me.GroupBox3, 8, 102, 234, 22, "Scale 3")
        Put(Me.GroupBox4, "GroupBox4", Me.TabPage3, 258, 316, 250, 132)
        Put(Me.Cmd_SH, "Cmd_SH", Me.GroupBox4, 8, 20, 140, 26)
        Put(Me.Lbl_High1, "Lbl_High1", Me.GroupBox4, 152, 23, 90, 20)
        Put(Me.Cmd_SL, "Cmd_SL", Me.GroupBox4, 8, 56, 140, 26)
        Put(Me.Lbl_Low1, "Lbl_Low1", Me.GroupBox4, 152, 59, 90, 20)
        Put(Me.Cmd_Division, "Cmd_Division", Me.GroupBox4, 8, 92, 140, 26)
        Put(Me.Lbl_Division1, "Lbl_Division1", Me.GroupBox4, 152, 95, 90, 20)
        For Each v As System.Windows.Forms.Label In New System.Windows.Forms.Label() {Me.Lbl_High1, Me.Lbl_Low1, Me.Lbl_Division1}
            Boxed(v, System.Drawing.ContentAlignment.MiddleRight)
        Next
        Put(Me.GroupBox5, "GroupBox5", Me.TabPage3, 512, 316, 250, 132)
        Dim traces() As System.Windows.Forms.CheckBox = {Me.CheckBox1, Me.CheckBox2, Me.CheckBox3, Me.CheckBox4}
        Dim colors() As System.Windows.Forms.Button = {Me.Cmd_Color1, Me.Cmd_Color2, Me.Cmd_Color3, Me.Cmd_Color4}
        For i As Integer = 0 To 3
            Put(traces(i), "CheckBox" & (i + 1), Me.GroupBox5, 8, 20 + 27 * i, 90, 22, {"PV", "SV", "MV1", "MV2"}(i))
            Put(colors(i), "Cmd_Color" & (i + 1), Me.GroupBox5, 102, 18 + 27 * i, 140, 25)
        Next
        Put(Me.Cmd_Start1, "Cmd_Start1", Me.TabPage3, 4, 458, 150, 30)
        Put(Me.Cmd_Start2, "Cmd_Start2", Me.TabPage3, 158, 458, 150, 30)
        Put(Me.Lbl_Msg, "Lbl_Msg", Me.TabPage3, 314, 464, 300, 20)
        Put(Me.Label7, "Label7", Me.TabPage3, 4, 496, 600, 16)
        Me.Label7.Visible = False
        '
        'Timers
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 5000
        Me.Timer_Main.Interval = 300
        Me.Timer_Chart.Interval = 500
        '
        'MainDisp
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1020, 720)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Menu1)
        Me.MainMenuStrip = Me.Menu1
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "MainDisp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        For Each c As Control In containers
            c.ResumeLayout(False)
            c.PerformLayout()
        Next
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>Places a control in its container with its name, bounds, tab order and first caption.</summary>
    Private Sub Put(ByVal c As Control, ByVal name As String, ByVal parent As Control, ByVal x As Integer, ByVal y As Integer, _
                    ByVal w As Integer, ByVal h As Integer, Optional ByVal text As String = "")
        c.Name = name
        c.Bounds = New System.Drawing.Rectangle(x, y, w, h)
        c.TabIndex = parent.Controls.Count
        c.Text = text
        parent.Controls.Add(c)
    End Sub

    ''' <summary>A value or lamp label: white, framed, its text aligned as given.</summary>
    Private Sub Boxed(ByVal c As System.Windows.Forms.Label, ByVal align As System.Drawing.ContentAlignment, _
                      Optional ByVal border As System.Windows.Forms.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D)
        c.BackColor = System.Drawing.Color.White
        c.BorderStyle = border
        c.TextAlign = align
    End Sub

    Private Sub PutItem(ByVal item As System.Windows.Forms.ToolStripItem, ByVal name As String, ByVal text As String)
        item.Name = name
        item.Text = text
    End Sub

    ''' <summary>
    ''' One row of item n: its button (caption msg + captionNo), its value label and, where the form
    ''' declares one, its unit label. Each control is made for the WithEvents property of its name and
    ''' assigned through that property, so that its Handles clauses are hooked up.
    ''' </summary>
    Private Sub PutRow(ByVal page As Control, ByVal button As String, ByVal value As String, ByVal unit As String, ByVal n As Integer, _
                       ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal captionNo As Integer, ByVal unitText As String)
        Dim no As String = Format(n, "000")
        PutNew(button & no, page, x, y, w, 24, My.Resources.ResourceManager.GetString("msg" & Format(captionNo, "000")))
        Boxed(CType(PutNew(value & no, page, x + w + 4, y + 2, 90, 20, ""), System.Windows.Forms.Label), System.Drawing.ContentAlignment.MiddleRight)
        PutNew(unit & no, page, x + w + 98, y + 4, 56, 18, unitText)
    End Sub

    ''' <summary>Makes the control of the WithEvents property name, sets the property and places it; Nothing if there is no such property.</summary>
    Private Function PutNew(ByVal name As String, ByVal parent As Control, ByVal x As Integer, ByVal y As Integer, _
                            ByVal w As Integer, ByVal h As Integer, ByVal text As String) As Control
        Dim prop As System.Reflection.PropertyInfo = GetType(MainDisp).GetProperty(name, _
            System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
        If prop Is Nothing Then Return Nothing
        Dim c As Control = CType(Activator.CreateInstance(prop.PropertyType), Control)
        prop.SetValue(Me, c, Nothing)
        Put(c, name, parent, x, y, w, h, text)
        Return c
    End Function

    Friend WithEvents Menu1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Menu_File As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Upload As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Down As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Save As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Load As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Online As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Set As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Comm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Change As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Help1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Help2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Version As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents StatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Lbl_MV2 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Lbl_STANDBY As System.Windows.Forms.Label
    Friend WithEvents Lbl_ONLINE As System.Windows.Forms.Label
    Friend WithEvents Cmd_ONLINE As System.Windows.Forms.Button
    Friend WithEvents Lbl_WAIT As System.Windows.Forms.Label
    Friend WithEvents Lbl_AT As System.Windows.Forms.Label
    Friend WithEvents Lbl_EVT5 As System.Windows.Forms.Label
    Friend WithEvents Lbl_EVT4 As System.Windows.Forms.Label
    Friend WithEvents Lbl_EVT3 As System.Windows.Forms.Label
    Friend WithEvents Lbl_EVT2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_EVT1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_TIME As System.Windows.Forms.Label
    Friend WithEvents Lbl_OUT2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_OUT1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_MEMO As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Lbl_SV As System.Windows.Forms.Label
    Friend WithEvents Lbl_PV As System.Windows.Forms.Label
    Friend WithEvents Lbl_MV1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CT1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CT2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_UP As System.Windows.Forms.Label
    Friend WithEvents Lbl_DOWN As System.Windows.Forms.Label
    Friend WithEvents Lbl_MEMO1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_TIME2 As System.Windows.Forms.Label
    Friend WithEvents Menu_Trace As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Cmd_Set001 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set017 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set016 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set015 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set014 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set013 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set012 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set011 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set010 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set009 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set008 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set007 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set006 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set005 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set004 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set003 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set002 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set019 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set018 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set020 As System.Windows.Forms.Button
    Friend WithEvents Lbl_001 As System.Windows.Forms.Label
    Friend WithEvents Lbl_008 As System.Windows.Forms.Label
    Friend WithEvents Lbl_007 As System.Windows.Forms.Label
    Friend WithEvents Lbl_006 As System.Windows.Forms.Label
    Friend WithEvents Lbl_005 As System.Windows.Forms.Label
    Friend WithEvents Lbl_004 As System.Windows.Forms.Label
    Friend WithEvents Lbl_003 As System.Windows.Forms.Label
    Friend WithEvents Lbl_002 As System.Windows.Forms.Label
    Friend WithEvents Lbl_020 As System.Windows.Forms.Label
    Friend WithEvents Lbl_019 As System.Windows.Forms.Label
    Friend WithEvents Lbl_018 As System.Windows.Forms.Label
    Friend WithEvents Lbl_017 As System.Windows.Forms.Label
    Friend WithEvents Lbl_016 As System.Windows.Forms.Label
    Friend WithEvents Lbl_015 As System.Windows.Forms.Label
    Friend WithEvents Lbl_014 As System.Windows.Forms.Label
    Friend WithEvents Lbl_013 As System.Windows.Forms.Label
    Friend WithEvents Lbl_012 As System.Windows.Forms.Label
    Friend WithEvents Lbl_011 As System.Windows.Forms.Label
    Friend WithEvents Lbl_010 As System.Windows.Forms.Label
    Friend WithEvents Lbl_009 As System.Windows.Forms.Label
    Friend WithEvents Lbl_040 As System.Windows.Forms.Label
    Friend WithEvents Lbl_039 As System.Windows.Forms.Label
    Friend WithEvents Lbl_038 As System.Windows.Forms.Label
    Friend WithEvents Lbl_037 As System.Windows.Forms.Label
    Friend WithEvents Lbl_036 As System.Windows.Forms.Label
    Friend WithEvents Lbl_035 As System.Windows.Forms.Label
    Friend WithEvents Lbl_034 As System.Windows.Forms.Label
    Friend WithEvents Lbl_033 As System.Windows.Forms.Label
    Friend WithEvents Lbl_032 As System.Windows.Forms.Label
    Friend WithEvents Lbl_031 As System.Windows.Forms.Label
    Friend WithEvents Lbl_030 As System.Windows.Forms.Label
    Friend WithEvents Lbl_029 As System.Windows.Forms.Label
    Friend WithEvents Lbl_028 As System.Windows.Forms.Label
    Friend WithEvents Lbl_027 As System.Windows.Forms.Label
    Friend WithEvents Lbl_026 As System.Windows.Forms.Label
    Friend WithEvents Lbl_025 As System.Windows.Forms.Label
    Friend WithEvents Lbl_024 As System.Windows.Forms.Label
    Friend WithEvents Lbl_023 As System.Windows.Forms.Label
    Friend WithEvents Lbl_022 As System.Windows.Forms.Label
    Friend WithEvents Lbl_021 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set040 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set039 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set038 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set037 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set036 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set035 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set034 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set033 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set032 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set031 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set030 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set029 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set028 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set027 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set026 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set025 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set024 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set023 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set022 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set021 As System.Windows.Forms.Button
    Friend WithEvents Lbl_060 As System.Windows.Forms.Label
    Friend WithEvents Lbl_059 As System.Windows.Forms.Label
    Friend WithEvents Lbl_058 As System.Windows.Forms.Label
    Friend WithEvents Lbl_057 As System.Windows.Forms.Label
    Friend WithEvents Lbl_056 As System.Windows.Forms.Label
    Friend WithEvents Lbl_055 As System.Windows.Forms.Label
    Friend WithEvents Lbl_054 As System.Windows.Forms.Label
    Friend WithEvents Lbl_053 As System.Windows.Forms.Label
    Friend WithEvents Lbl_052 As System.Windows.Forms.Label
    Friend WithEvents Lbl_051 As System.Windows.Forms.Label
    Friend WithEvents Lbl_050 As System.Windows.Forms.Label
    Friend WithEvents Lbl_049 As System.Windows.Forms.Label
    Friend WithEvents Lbl_048 As System.Windows.Forms.Label
    Friend WithEvents Lbl_047 As System.Windows.Forms.Label
    Friend WithEvents Lbl_046 As System.Windows.Forms.Label
    Friend WithEvents Lbl_045 As System.Windows.Forms.Label
    Friend WithEvents Lbl_044 As System.Windows.Forms.Label
    Friend WithEvents Lbl_043 As System.Windows.Forms.Label
    Friend WithEvents Lbl_042 As System.Windows.Forms.Label
    Friend WithEvents Lbl_041 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set060 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set059 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set058 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set057 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set056 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set055 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set054 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set053 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set052 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set051 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set050 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set049 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set048 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set046 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set045 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set044 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set043 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set042 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set041 As System.Windows.Forms.Button
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents Lbl_080 As System.Windows.Forms.Label
    Friend WithEvents Lbl_079 As System.Windows.Forms.Label
    Friend WithEvents Lbl_078 As System.Windows.Forms.Label
    Friend WithEvents Lbl_077 As System.Windows.Forms.Label
    Friend WithEvents Lbl_076 As System.Windows.Forms.Label
    Friend WithEvents Lbl_075 As System.Windows.Forms.Label
    Friend WithEvents Lbl_074 As System.Windows.Forms.Label
    Friend WithEvents Lbl_073 As System.Windows.Forms.Label
    Friend WithEvents Lbl_072 As System.Windows.Forms.Label
    Friend WithEvents Lbl_071 As System.Windows.Forms.Label
    Friend WithEvents Lbl_070 As System.Windows.Forms.Label
    Friend WithEvents Lbl_069 As System.Windows.Forms.Label
    Friend WithEvents Lbl_068 As System.Windows.Forms.Label
    Friend WithEvents Lbl_067 As System.Windows.Forms.Label
    Friend WithEvents Lbl_066 As System.Windows.Forms.Label
    Friend WithEvents Lbl_065 As System.Windows.Forms.Label
    Friend WithEvents Lbl_064 As System.Windows.Forms.Label
    Friend WithEvents Lbl_063 As System.Windows.Forms.Label
    Friend WithEvents Lbl_062 As System.Windows.Forms.Label
    Friend WithEvents Lbl_061 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set080 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set079 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set078 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set077 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set076 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set075 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set074 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set073 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set072 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set071 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set070 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set069 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set068 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set066 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set065 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set064 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set063 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set062 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set061 As System.Windows.Forms.Button
    Friend WithEvents Lbl_100 As System.Windows.Forms.Label
    Friend WithEvents Lbl_099 As System.Windows.Forms.Label
    Friend WithEvents Lbl_097 As System.Windows.Forms.Label
    Friend WithEvents Lbl_096 As System.Windows.Forms.Label
    Friend WithEvents Lbl_095 As System.Windows.Forms.Label
    Friend WithEvents Lbl_094 As System.Windows.Forms.Label
    Friend WithEvents Lbl_093 As System.Windows.Forms.Label
    Friend WithEvents Lbl_092 As System.Windows.Forms.Label
    Friend WithEvents Lbl_091 As System.Windows.Forms.Label
    Friend WithEvents Lbl_090 As System.Windows.Forms.Label
    Friend WithEvents Lbl_089 As System.Windows.Forms.Label
    Friend WithEvents Lbl_088 As System.Windows.Forms.Label
    Friend WithEvents Lbl_087 As System.Windows.Forms.Label
    Friend WithEvents Lbl_086 As System.Windows.Forms.Label
    Friend WithEvents Lbl_085 As System.Windows.Forms.Label
    Friend WithEvents Lbl_084 As System.Windows.Forms.Label
    Friend WithEvents Lbl_083 As System.Windows.Forms.Label
    Friend WithEvents Lbl_082 As System.Windows.Forms.Label
    Friend WithEvents Lbl_081 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set100 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set099 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set097 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set096 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set095 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set094 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set093 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set092 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set091 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set090 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set089 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set088 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set086 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set085 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set084 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set083 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set082 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set081 As System.Windows.Forms.Button
    Friend WithEvents Lbl_107 As System.Windows.Forms.Label
    Friend WithEvents Lbl_106 As System.Windows.Forms.Label
    Friend WithEvents Lbl_105 As System.Windows.Forms.Label
    Friend WithEvents Lbl_104 As System.Windows.Forms.Label
    Friend WithEvents Lbl_103 As System.Windows.Forms.Label
    Friend WithEvents Lbl_102 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set106 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set105 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set104 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set103 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set102 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set047 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set067 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set087 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Set107 As System.Windows.Forms.Button
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents Tab01 As System.Windows.Forms.TabPage
    Friend WithEvents Tab02 As System.Windows.Forms.TabPage
    Friend WithEvents Tab03 As System.Windows.Forms.TabPage
    Friend WithEvents Tab04 As System.Windows.Forms.TabPage
    Friend WithEvents Tab05 As System.Windows.Forms.TabPage
    Friend WithEvents Tab06 As System.Windows.Forms.TabPage
    Friend WithEvents Tab07 As System.Windows.Forms.TabPage
    Friend WithEvents Tab08 As System.Windows.Forms.TabPage
    Friend WithEvents Cmd_PSet124 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet123 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet135 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet134 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet133 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet132 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet131 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet130 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet129 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet128 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet127 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet125 As System.Windows.Forms.Button
    Friend WithEvents Lbl_P135 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P134 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P133 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P132 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P131 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P130 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P129 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P128 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P127 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P126 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P125 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P124 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P123 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P148 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P147 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P146 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P145 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P144 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P143 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P142 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P141 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P140 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P139 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P138 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P136 As System.Windows.Forms.Label
    Friend WithEvents Cmd_PSet148 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet147 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet146 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet145 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet144 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet143 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet142 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet141 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet140 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet139 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet138 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet137 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet136 As System.Windows.Forms.Button
    Friend WithEvents Lbl_P174 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P173 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P172 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P171 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P170 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P169 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P168 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P167 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P166 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P165 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P164 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P163 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P162 As System.Windows.Forms.Label
    Friend WithEvents Cmd_PSet174 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet173 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet172 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet171 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet170 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet169 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet168 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet167 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet166 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet165 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet164 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet163 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet162 As System.Windows.Forms.Button
    Friend WithEvents Lbl_P161 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P160 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P159 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P158 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P157 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P156 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P155 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P154 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P153 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P152 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P151 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P150 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P149 As System.Windows.Forms.Label
    Friend WithEvents Cmd_PSet161 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet160 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet159 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet158 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet157 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet156 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet155 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet154 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet153 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet152 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet151 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet150 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet149 As System.Windows.Forms.Button
    Friend WithEvents Lbl_P200 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P199 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P198 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P197 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P196 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P195 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P194 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P193 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P192 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P191 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P190 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P189 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P188 As System.Windows.Forms.Label
    Friend WithEvents Cmd_PSet200 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet199 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet198 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet197 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet196 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet195 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet194 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet193 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet192 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet191 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet190 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet189 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet188 As System.Windows.Forms.Button
    Friend WithEvents Lbl_P187 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P186 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P185 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P184 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P183 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P182 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P181 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P180 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P179 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P178 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P177 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P176 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P175 As System.Windows.Forms.Label
    Friend WithEvents Cmd_PSet187 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet186 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet185 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet184 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet183 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet182 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet181 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet180 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet179 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet178 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet177 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet176 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet175 As System.Windows.Forms.Button
    Friend WithEvents Lbl_P226 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P225 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P224 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P223 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P222 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P221 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P220 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P219 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P218 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P217 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P216 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P215 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P214 As System.Windows.Forms.Label
    Friend WithEvents Cmd_PSet226 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet225 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet224 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet223 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet222 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet221 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet220 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet219 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet218 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet217 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet216 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet215 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet214 As System.Windows.Forms.Button
    Friend WithEvents Lbl_P213 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P212 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P211 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P210 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P209 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P208 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P207 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P206 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P205 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P204 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P203 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P202 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P201 As System.Windows.Forms.Label
    Friend WithEvents Cmd_PSet213 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet212 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet211 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet210 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet209 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet208 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet207 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet206 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet205 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet204 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet203 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet202 As System.Windows.Forms.Button
    Friend WithEvents Lbl_P252 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P251 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P250 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P249 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P248 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P247 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P246 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P245 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P244 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P243 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P242 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P241 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P240 As System.Windows.Forms.Label
    Friend WithEvents Cmd_PSet252 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet251 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet250 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet249 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet248 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet247 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet246 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet245 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet244 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet243 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet242 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet241 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet240 As System.Windows.Forms.Button
    Friend WithEvents Lbl_P239 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P238 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P237 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P236 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P235 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P234 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P233 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P232 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P231 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P230 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P229 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P228 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P227 As System.Windows.Forms.Label
    Friend WithEvents Cmd_PSet239 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet238 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet237 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet236 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet235 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet234 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet233 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet232 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet231 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet230 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet229 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet228 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet227 As System.Windows.Forms.Button
    Friend WithEvents Lbl_P278 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P277 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P276 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P275 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P274 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P273 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P272 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P271 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P270 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P269 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P268 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P267 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P266 As System.Windows.Forms.Label
    Friend WithEvents Cmd_PSet278 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet277 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet276 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet275 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet274 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet273 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet272 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet271 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet270 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet269 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet268 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet267 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet266 As System.Windows.Forms.Button
    Friend WithEvents Lbl_P265 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P264 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P263 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P262 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P261 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P260 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P259 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P258 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P257 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P256 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P255 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P254 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P253 As System.Windows.Forms.Label
    Friend WithEvents Cmd_PSet265 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet264 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet263 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet262 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet261 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet260 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet259 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet258 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet257 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet256 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet255 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet254 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet253 As System.Windows.Forms.Button
    Friend WithEvents Lbl_P304 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P303 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P302 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P301 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P300 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P299 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P298 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P297 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P296 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P295 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P294 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P293 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P292 As System.Windows.Forms.Label
    Friend WithEvents Cmd_PSet304 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet303 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet302 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet301 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet300 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet299 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet298 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet297 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet296 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet295 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet294 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet293 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet292 As System.Windows.Forms.Button
    Friend WithEvents Lbl_P291 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P290 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P289 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P288 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P287 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P286 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P285 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P284 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P283 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P282 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P281 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P280 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P279 As System.Windows.Forms.Label
    Friend WithEvents Cmd_PSet291 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet290 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet289 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet288 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet287 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet286 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet285 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet284 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet283 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet282 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet281 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet280 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet279 As System.Windows.Forms.Button
    Friend WithEvents Lbl_P317 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P316 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P315 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P314 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P313 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P312 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P311 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P310 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P309 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P308 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P307 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P306 As System.Windows.Forms.Label
    Friend WithEvents Lbl_P305 As System.Windows.Forms.Label
    Friend WithEvents Cmd_PSet317 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet316 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet315 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet314 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet313 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet312 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet311 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet310 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet309 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet308 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet307 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet306 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet305 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet201 As System.Windows.Forms.Button
    Friend WithEvents TabControl4 As System.Windows.Forms.TabControl
    Friend WithEvents Block1 As System.Windows.Forms.TabPage
    Friend WithEvents Block2 As System.Windows.Forms.TabPage
    Friend WithEvents Block3 As System.Windows.Forms.TabPage
    Friend WithEvents Block4 As System.Windows.Forms.TabPage
    Friend WithEvents Block5 As System.Windows.Forms.TabPage
    Friend WithEvents Lbl_319 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set319 As System.Windows.Forms.Button
    Friend WithEvents Lbl_318 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set318 As System.Windows.Forms.Button
    Friend WithEvents Lbl_321 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set321 As System.Windows.Forms.Button
    Friend WithEvents Lbl_320 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set320 As System.Windows.Forms.Button
    Friend WithEvents Lbl_322 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set322 As System.Windows.Forms.Button
    Friend WithEvents Lbl_325 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set325 As System.Windows.Forms.Button
    Friend WithEvents Lbl_324 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set324 As System.Windows.Forms.Button
    Friend WithEvents Lbl_323 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set323 As System.Windows.Forms.Button
    Friend WithEvents Lbl_333 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set333 As System.Windows.Forms.Button
    Friend WithEvents Lbl_332 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set332 As System.Windows.Forms.Button
    Friend WithEvents Lbl_331 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set331 As System.Windows.Forms.Button
    Friend WithEvents Lbl_330 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set330 As System.Windows.Forms.Button
    Friend WithEvents Lbl_329 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set329 As System.Windows.Forms.Button
    Friend WithEvents Lbl_328 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set328 As System.Windows.Forms.Button
    Friend WithEvents Lbl_327 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set327 As System.Windows.Forms.Button
    Friend WithEvents Lbl_326 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set326 As System.Windows.Forms.Button
    Friend WithEvents Lbl_341 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set341 As System.Windows.Forms.Button
    Friend WithEvents Lbl_340 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set340 As System.Windows.Forms.Button
    Friend WithEvents Lbl_339 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set339 As System.Windows.Forms.Button
    Friend WithEvents Lbl_338 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set338 As System.Windows.Forms.Button
    Friend WithEvents Lbl_337 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set337 As System.Windows.Forms.Button
    Friend WithEvents Lbl_336 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set336 As System.Windows.Forms.Button
    Friend WithEvents Lbl_335 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set335 As System.Windows.Forms.Button
    Friend WithEvents Lbl_334 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set334 As System.Windows.Forms.Button
    Friend WithEvents Lbl_349 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set349 As System.Windows.Forms.Button
    Friend WithEvents Lbl_348 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set348 As System.Windows.Forms.Button
    Friend WithEvents Lbl_347 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set347 As System.Windows.Forms.Button
    Friend WithEvents Lbl_346 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set346 As System.Windows.Forms.Button
    Friend WithEvents Lbl_345 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set345 As System.Windows.Forms.Button
    Friend WithEvents Lbl_344 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set344 As System.Windows.Forms.Button
    Friend WithEvents Lbl_343 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set343 As System.Windows.Forms.Button
    Friend WithEvents Lbl_342 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set342 As System.Windows.Forms.Button
    Friend WithEvents Lbl_357 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set357 As System.Windows.Forms.Button
    Friend WithEvents Lbl_356 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set356 As System.Windows.Forms.Button
    Friend WithEvents Lbl_355 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set355 As System.Windows.Forms.Button
    Friend WithEvents Lbl_354 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set354 As System.Windows.Forms.Button
    Friend WithEvents Lbl_353 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set353 As System.Windows.Forms.Button
    Friend WithEvents Lbl_352 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set352 As System.Windows.Forms.Button
    Friend WithEvents Lbl_351 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set351 As System.Windows.Forms.Button
    Friend WithEvents Lbl_350 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set350 As System.Windows.Forms.Button
    Friend WithEvents Cmd_PSet126 As System.Windows.Forms.Button
    Friend WithEvents Lbl_101 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Set101 As System.Windows.Forms.Button
    Friend WithEvents Lbl_P137 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Lbl_Com2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Com1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Com4 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Com3 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Com5 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T001 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T002 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T004 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T003 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T008 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T007 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T006 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T005 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T013 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T011 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T010 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T009 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T014 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T020 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T018 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T017 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T016 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T015 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T031 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T030 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T029 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T028 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T027 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T026 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T025 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T023 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T022 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T039 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T038 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T036 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T035 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T034 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T033 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T059 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T058 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T056 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T055 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T053 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T052 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T050 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T049 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T067 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T066 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T062 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T061 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T075 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T074 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T072 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T071 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T070 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T069 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T068 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T079 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T083 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T082 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T081 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T095 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T094 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T090 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T089 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T086 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T085 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T101 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T107 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T106 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T105 As System.Windows.Forms.Label
    Friend WithEvents Lbl_T104 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B319 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B318 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B325 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B323 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B322 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B321 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B320 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B333 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B331 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B330 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B329 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B328 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B327 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B326 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B341 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B339 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B338 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B337 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B336 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B335 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B334 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B349 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B347 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B346 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B345 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B344 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B343 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B342 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B357 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B355 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B354 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B353 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B352 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B351 As System.Windows.Forms.Label
    Friend WithEvents Lbl_B350 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT125 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT124 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT135 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT134 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT133 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT132 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT131 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT130 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT129 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT128 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT127 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT126 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT123 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT138 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT137 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT148 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT147 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT146 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT145 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT144 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT143 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT142 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT141 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT140 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT139 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT136 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT164 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT163 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT174 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT173 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT172 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT171 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT170 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT169 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT168 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT167 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT166 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT165 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT162 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT151 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT150 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT161 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT160 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT159 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT158 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT157 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT156 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT155 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT154 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT153 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT152 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT149 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT190 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT189 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT200 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT199 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT198 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT197 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT196 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT195 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT194 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT193 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT192 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT191 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT188 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT177 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT176 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT187 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT186 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT185 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT184 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT183 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT182 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT181 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT180 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT179 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT178 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT175 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT216 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT215 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT226 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT225 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT224 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT223 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT222 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT221 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT220 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT219 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT218 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT217 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT214 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT203 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT202 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT213 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT212 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT211 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT210 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT209 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT208 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT207 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT206 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT205 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT204 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT201 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT242 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT241 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT252 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT251 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT250 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT249 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT248 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT247 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT246 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT245 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT244 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT243 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT240 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT229 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT228 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT239 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT238 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT237 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT236 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT235 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT234 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT233 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT232 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT231 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT230 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT227 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT268 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT267 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT278 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT277 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT276 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT275 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT274 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT273 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT272 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT271 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT270 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT269 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT266 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT255 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT254 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT265 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT264 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT263 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT262 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT261 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT260 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT259 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT258 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT257 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT256 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT253 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT294 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT293 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT304 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT303 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT302 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT301 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT300 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT299 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT298 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT297 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT296 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT295 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT292 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT281 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT280 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT291 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT290 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT289 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT288 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT287 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT286 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT285 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT284 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT283 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT282 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT279 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT307 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT306 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT317 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT316 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT315 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT314 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT313 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT312 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT311 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT310 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT309 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT308 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PT305 As System.Windows.Forms.Label
    Friend WithEvents StatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_T2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_T3 As System.Windows.Forms.Label
    Friend WithEvents Opt_03 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_02 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_01 As System.Windows.Forms.RadioButton
    Friend WithEvents Cmd_Time As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Cmd_Division As System.Windows.Forms.Button
    Friend WithEvents Cmd_SL As System.Windows.Forms.Button
    Friend WithEvents Cmd_SH As System.Windows.Forms.Button
    Friend WithEvents Lbl_Division1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Low1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_High1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Msg As System.Windows.Forms.Label
    Friend WithEvents Cmd_Start2 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Start1 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Color4 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Color3 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Color2 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Color1 As System.Windows.Forms.Button
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Label_MV2 As System.Windows.Forms.Label
    Friend WithEvents Label_MV1 As System.Windows.Forms.Label
    Friend WithEvents Label_SV As System.Windows.Forms.Label
    Friend WithEvents Label_PV As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Lbl_MV2_1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_MV2_2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_MV2_3 As System.Windows.Forms.Label
    Friend WithEvents Lbl_MV2_4 As System.Windows.Forms.Label
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents StatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Lbl_CT1_1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CT2_2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CT2_1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_CT1_2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PV1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_SV1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_MV1_1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_MV1_4 As System.Windows.Forms.Label
    Friend WithEvents Lbl_MV1_3 As System.Windows.Forms.Label
    Friend WithEvents Lbl_MV1_2 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Lbl_IN4 As System.Windows.Forms.Label
    Friend WithEvents Lbl_IN3 As System.Windows.Forms.Label
    Friend WithEvents Lbl_IN2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_IN1 As System.Windows.Forms.Label
    Friend WithEvents Timer_Main As System.Windows.Forms.Timer
    Friend WithEvents Timer_Chart As System.Windows.Forms.Timer
    Friend WithEvents Cmd_Set359 As System.Windows.Forms.Button
    Friend WithEvents Lbl_359 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ProgressBar4 As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressBar3 As System.Windows.Forms.ProgressBar

    Public BtnSets As System.Windows.Forms.Label()
    Public Lbls As System.Windows.Forms.Label()
    Public LblTs As System.Windows.Forms.Label()

    ' TabPage を切り替えるクラス
    Private _tabPageManager As TabPageManager

End Class
