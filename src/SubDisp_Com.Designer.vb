<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SubDisp_Com
    Inherits System.Windows.Forms.Form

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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SubDisp_Com))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {resources.GetString("ComboBox1.Items"), resources.GetString("ComboBox1.Items1"), resources.GetString("ComboBox1.Items2"), resources.GetString("ComboBox1.Items3"), resources.GetString("ComboBox1.Items4"), resources.GetString("ComboBox1.Items5"), resources.GetString("ComboBox1.Items6"), resources.GetString("ComboBox1.Items7")})
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.Name = "ComboBox1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComboBox2)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {resources.GetString("ComboBox2.Items"), resources.GetString("ComboBox2.Items1"), resources.GetString("ComboBox2.Items2"), resources.GetString("ComboBox2.Items3"), resources.GetString("ComboBox2.Items4"), resources.GetString("ComboBox2.Items5"), resources.GetString("ComboBox2.Items6"), resources.GetString("ComboBox2.Items7"), resources.GetString("ComboBox2.Items8"), resources.GetString("ComboBox2.Items9"), resources.GetString("ComboBox2.Items10"), resources.GetString("ComboBox2.Items11"), resources.GetString("ComboBox2.Items12"), resources.GetString("ComboBox2.Items13"), resources.GetString("ComboBox2.Items14"), resources.GetString("ComboBox2.Items15"), resources.GetString("ComboBox2.Items16"), resources.GetString("ComboBox2.Items17"), resources.GetString("ComboBox2.Items18"), resources.GetString("ComboBox2.Items19"), resources.GetString("ComboBox2.Items20"), resources.GetString("ComboBox2.Items21"), resources.GetString("ComboBox2.Items22"), resources.GetString("ComboBox2.Items23"), resources.GetString("ComboBox2.Items24"), resources.GetString("ComboBox2.Items25"), resources.GetString("ComboBox2.Items26"), resources.GetString("ComboBox2.Items27"), resources.GetString("ComboBox2.Items28"), resources.GetString("ComboBox2.Items29"), resources.GetString("ComboBox2.Items30"), resources.GetString("ComboBox2.Items31"), resources.GetString("ComboBox2.Items32"), resources.GetString("ComboBox2.Items33"), resources.GetString("ComboBox2.Items34"), resources.GetString("ComboBox2.Items35"), resources.GetString("ComboBox2.Items36"), resources.GetString("ComboBox2.Items37"), resources.GetString("ComboBox2.Items38"), resources.GetString("ComboBox2.Items39"), resources.GetString("ComboBox2.Items40"), resources.GetString("ComboBox2.Items41"), resources.GetString("ComboBox2.Items42"), resources.GetString("ComboBox2.Items43"), resources.GetString("ComboBox2.Items44"), resources.GetString("ComboBox2.Items45"), resources.GetString("ComboBox2.Items46"), resources.GetString("ComboBox2.Items47"), resources.GetString("ComboBox2.Items48"), resources.GetString("ComboBox2.Items49"), resources.GetString("ComboBox2.Items50"), resources.GetString("ComboBox2.Items51"), resources.GetString("ComboBox2.Items52"), resources.GetString("ComboBox2.Items53"), resources.GetString("ComboBox2.Items54"), resources.GetString("ComboBox2.Items55"), resources.GetString("ComboBox2.Items56"), resources.GetString("ComboBox2.Items57"), resources.GetString("ComboBox2.Items58"), resources.GetString("ComboBox2.Items59"), resources.GetString("ComboBox2.Items60"), resources.GetString("ComboBox2.Items61"), resources.GetString("ComboBox2.Items62"), resources.GetString("ComboBox2.Items63"), resources.GetString("ComboBox2.Items64"), resources.GetString("ComboBox2.Items65"), resources.GetString("ComboBox2.Items66"), resources.GetString("ComboBox2.Items67"), resources.GetString("ComboBox2.Items68"), resources.GetString("ComboBox2.Items69"), resources.GetString("ComboBox2.Items70"), resources.GetString("ComboBox2.Items71"), resources.GetString("ComboBox2.Items72"), resources.GetString("ComboBox2.Items73"), resources.GetString("ComboBox2.Items74"), resources.GetString("ComboBox2.Items75"), resources.GetString("ComboBox2.Items76"), resources.GetString("ComboBox2.Items77"), resources.GetString("ComboBox2.Items78"), resources.GetString("ComboBox2.Items79"), resources.GetString("ComboBox2.Items80"), resources.GetString("ComboBox2.Items81"), resources.GetString("ComboBox2.Items82"), resources.GetString("ComboBox2.Items83"), resources.GetString("ComboBox2.Items84"), resources.GetString("ComboBox2.Items85"), resources.GetString("ComboBox2.Items86"), resources.GetString("ComboBox2.Items87"), resources.GetString("ComboBox2.Items88"), resources.GetString("ComboBox2.Items89"), resources.GetString("ComboBox2.Items90"), resources.GetString("ComboBox2.Items91"), resources.GetString("ComboBox2.Items92"), resources.GetString("ComboBox2.Items93"), resources.GetString("ComboBox2.Items94"), resources.GetString("ComboBox2.Items95")})
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.Name = "ComboBox2"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboBox3)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {resources.GetString("ComboBox3.Items"), resources.GetString("ComboBox3.Items1"), resources.GetString("ComboBox3.Items2")})
        resources.ApplyResources(Me.ComboBox3, "ComboBox3")
        Me.ComboBox3.Name = "ComboBox3"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ComboBox4)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {resources.GetString("ComboBox4.Items"), resources.GetString("ComboBox4.Items1"), resources.GetString("ComboBox4.Items2"), resources.GetString("ComboBox4.Items3"), resources.GetString("ComboBox4.Items4"), resources.GetString("ComboBox4.Items5")})
        resources.ApplyResources(Me.ComboBox4, "ComboBox4")
        Me.ComboBox4.Name = "ComboBox4"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ComboBox5)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {resources.GetString("ComboBox5.Items"), resources.GetString("ComboBox5.Items1")})
        resources.ApplyResources(Me.ComboBox5, "ComboBox5")
        Me.ComboBox5.Name = "ComboBox5"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.ComboBox6)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {resources.GetString("ComboBox6.Items"), resources.GetString("ComboBox6.Items1"), resources.GetString("ComboBox6.Items2")})
        resources.ApplyResources(Me.ComboBox6, "ComboBox6")
        Me.ComboBox6.Name = "ComboBox6"
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.ComboBox7)
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'ComboBox7
        '
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {resources.GetString("ComboBox7.Items"), resources.GetString("ComboBox7.Items1"), resources.GetString("ComboBox7.Items2"), resources.GetString("ComboBox7.Items3"), resources.GetString("ComboBox7.Items4"), resources.GetString("ComboBox7.Items5"), resources.GetString("ComboBox7.Items6"), resources.GetString("ComboBox7.Items7"), resources.GetString("ComboBox7.Items8"), resources.GetString("ComboBox7.Items9"), resources.GetString("ComboBox7.Items10"), resources.GetString("ComboBox7.Items11"), resources.GetString("ComboBox7.Items12"), resources.GetString("ComboBox7.Items13"), resources.GetString("ComboBox7.Items14"), resources.GetString("ComboBox7.Items15")})
        resources.ApplyResources(Me.ComboBox7, "ComboBox7")
        Me.ComboBox7.Name = "ComboBox7"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.ComboBox8)
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'ComboBox8
        '
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {resources.GetString("ComboBox8.Items"), resources.GetString("ComboBox8.Items1"), resources.GetString("ComboBox8.Items2"), resources.GetString("ComboBox8.Items3"), resources.GetString("ComboBox8.Items4"), resources.GetString("ComboBox8.Items5"), resources.GetString("ComboBox8.Items6"), resources.GetString("ComboBox8.Items7"), resources.GetString("ComboBox8.Items8"), resources.GetString("ComboBox8.Items9"), resources.GetString("ComboBox8.Items10"), resources.GetString("ComboBox8.Items11"), resources.GetString("ComboBox8.Items12"), resources.GetString("ComboBox8.Items13"), resources.GetString("ComboBox8.Items14"), resources.GetString("ComboBox8.Items15"), resources.GetString("ComboBox8.Items16"), resources.GetString("ComboBox8.Items17"), resources.GetString("ComboBox8.Items18"), resources.GetString("ComboBox8.Items19"), resources.GetString("ComboBox8.Items20"), resources.GetString("ComboBox8.Items21"), resources.GetString("ComboBox8.Items22"), resources.GetString("ComboBox8.Items23"), resources.GetString("ComboBox8.Items24"), resources.GetString("ComboBox8.Items25"), resources.GetString("ComboBox8.Items26"), resources.GetString("ComboBox8.Items27"), resources.GetString("ComboBox8.Items28"), resources.GetString("ComboBox8.Items29"), resources.GetString("ComboBox8.Items30"), resources.GetString("ComboBox8.Items31"), resources.GetString("ComboBox8.Items32"), resources.GetString("ComboBox8.Items33"), resources.GetString("ComboBox8.Items34"), resources.GetString("ComboBox8.Items35"), resources.GetString("ComboBox8.Items36"), resources.GetString("ComboBox8.Items37"), resources.GetString("ComboBox8.Items38"), resources.GetString("ComboBox8.Items39"), resources.GetString("ComboBox8.Items40"), resources.GetString("ComboBox8.Items41"), resources.GetString("ComboBox8.Items42"), resources.GetString("ComboBox8.Items43"), resources.GetString("ComboBox8.Items44"), resources.GetString("ComboBox8.Items45"), resources.GetString("ComboBox8.Items46"), resources.GetString("ComboBox8.Items47"), resources.GetString("ComboBox8.Items48"), resources.GetString("ComboBox8.Items49"), resources.GetString("ComboBox8.Items50"), resources.GetString("ComboBox8.Items51"), resources.GetString("ComboBox8.Items52"), resources.GetString("ComboBox8.Items53"), resources.GetString("ComboBox8.Items54"), resources.GetString("ComboBox8.Items55"), resources.GetString("ComboBox8.Items56"), resources.GetString("ComboBox8.Items57"), resources.GetString("ComboBox8.Items58"), resources.GetString("ComboBox8.Items59"), resources.GetString("ComboBox8.Items60"), resources.GetString("ComboBox8.Items61"), resources.GetString("ComboBox8.Items62"), resources.GetString("ComboBox8.Items63"), resources.GetString("ComboBox8.Items64"), resources.GetString("ComboBox8.Items65"), resources.GetString("ComboBox8.Items66"), resources.GetString("ComboBox8.Items67"), resources.GetString("ComboBox8.Items68"), resources.GetString("ComboBox8.Items69"), resources.GetString("ComboBox8.Items70"), resources.GetString("ComboBox8.Items71"), resources.GetString("ComboBox8.Items72"), resources.GetString("ComboBox8.Items73"), resources.GetString("ComboBox8.Items74"), resources.GetString("ComboBox8.Items75"), resources.GetString("ComboBox8.Items76"), resources.GetString("ComboBox8.Items77"), resources.GetString("ComboBox8.Items78"), resources.GetString("ComboBox8.Items79"), resources.GetString("ComboBox8.Items80"), resources.GetString("ComboBox8.Items81"), resources.GetString("ComboBox8.Items82"), resources.GetString("ComboBox8.Items83"), resources.GetString("ComboBox8.Items84"), resources.GetString("ComboBox8.Items85"), resources.GetString("ComboBox8.Items86"), resources.GetString("ComboBox8.Items87"), resources.GetString("ComboBox8.Items88"), resources.GetString("ComboBox8.Items89"), resources.GetString("ComboBox8.Items90"), resources.GetString("ComboBox8.Items91"), resources.GetString("ComboBox8.Items92"), resources.GetString("ComboBox8.Items93"), resources.GetString("ComboBox8.Items94"), resources.GetString("ComboBox8.Items95"), resources.GetString("ComboBox8.Items96"), resources.GetString("ComboBox8.Items97"), resources.GetString("ComboBox8.Items98"), resources.GetString("ComboBox8.Items99"), resources.GetString("ComboBox8.Items100")})
        resources.ApplyResources(Me.ComboBox8, "ComboBox8")
        Me.ComboBox8.Name = "ComboBox8"
        '
        'SubDisp_Com
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.Name = "SubDisp_Com"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
End Class
