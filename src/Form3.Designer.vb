<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.TextBox53 = New System.Windows.Forms.TextBox()
        Me.TextBox54 = New System.Windows.Forms.TextBox()
        Me.TextBox55 = New System.Windows.Forms.TextBox()
        Me.TextBox56 = New System.Windows.Forms.TextBox()
        Me.TextBox57 = New System.Windows.Forms.TextBox()
        Me.TextBox58 = New System.Windows.Forms.TextBox()
        Me.TextBox59 = New System.Windows.Forms.TextBox()
        Me.TextBox60 = New System.Windows.Forms.TextBox()
        Me.TextBox61 = New System.Windows.Forms.TextBox()
        Me.TextBox62 = New System.Windows.Forms.TextBox()
        Me.TextBox63 = New System.Windows.Forms.TextBox()
        Me.TextBox64 = New System.Windows.Forms.TextBox()
        Me.TextBox65 = New System.Windows.Forms.TextBox()
        Me.TextBox66 = New System.Windows.Forms.TextBox()
        Me.TextBox67 = New System.Windows.Forms.TextBox()
        Me.TextBox68 = New System.Windows.Forms.TextBox()
        Me.TextBox69 = New System.Windows.Forms.TextBox()
        Me.TextBox70 = New System.Windows.Forms.TextBox()
        Me.TextBox71 = New System.Windows.Forms.TextBox()
        Me.TextBox72 = New System.Windows.Forms.TextBox()
        Me.TextBox73 = New System.Windows.Forms.TextBox()
        Me.TextBox74 = New System.Windows.Forms.TextBox()
        Me.TextBox75 = New System.Windows.Forms.TextBox()
        Me.TextBox76 = New System.Windows.Forms.TextBox()
        Me.TextBox77 = New System.Windows.Forms.TextBox()
        Me.TextBox78 = New System.Windows.Forms.TextBox()
        Me.TextBox79 = New System.Windows.Forms.TextBox()
        Me.TextBox80 = New System.Windows.Forms.TextBox()
        Me.TextBox81 = New System.Windows.Forms.TextBox()
        Me.TextBox82 = New System.Windows.Forms.TextBox()
        Me.TextBox83 = New System.Windows.Forms.TextBox()
        Me.TextBox84 = New System.Windows.Forms.TextBox()
        Me.TextBox85 = New System.Windows.Forms.TextBox()
        Me.TextBox86 = New System.Windows.Forms.TextBox()
        Me.TextBox87 = New System.Windows.Forms.TextBox()
        Me.TextBox88 = New System.Windows.Forms.TextBox()
        Me.TextBox89 = New System.Windows.Forms.TextBox()
        Me.TextBox90 = New System.Windows.Forms.TextBox()
        Me.TextBox91 = New System.Windows.Forms.TextBox()
        Me.TextBox92 = New System.Windows.Forms.TextBox()
        Me.TextBox93 = New System.Windows.Forms.TextBox()
        Me.TextBox94 = New System.Windows.Forms.TextBox()
        Me.TextBox95 = New System.Windows.Forms.TextBox()
        Me.TextBox96 = New System.Windows.Forms.TextBox()
        Me.TextBox97 = New System.Windows.Forms.TextBox()
        Me.TextBox98 = New System.Windows.Forms.TextBox()
        Me.TextBox99 = New System.Windows.Forms.TextBox()
        Me.TextBox100 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox101 = New System.Windows.Forms.TextBox()
        Me.TextBox102 = New System.Windows.Forms.TextBox()
        Me.TextBox103 = New System.Windows.Forms.TextBox()
        Me.TextBox104 = New System.Windows.Forms.TextBox()
        Me.TextBox105 = New System.Windows.Forms.TextBox()
        Me.TextBox106 = New System.Windows.Forms.TextBox()
        Me.TextBox107 = New System.Windows.Forms.TextBox()
        Me.TextBox108 = New System.Windows.Forms.TextBox()
        Me.TextBox109 = New System.Windows.Forms.TextBox()
        Me.TextBox110 = New System.Windows.Forms.TextBox()
        Me.TextBox111 = New System.Windows.Forms.TextBox()
        Me.TextBox112 = New System.Windows.Forms.TextBox()
        Me.TextBox113 = New System.Windows.Forms.TextBox()
        Me.TextBox114 = New System.Windows.Forms.TextBox()
        Me.TextBox115 = New System.Windows.Forms.TextBox()
        Me.TextBox116 = New System.Windows.Forms.TextBox()
        Me.TextBox117 = New System.Windows.Forms.TextBox()
        Me.TextBox118 = New System.Windows.Forms.TextBox()
        Me.TextBox119 = New System.Windows.Forms.TextBox()
        Me.TextBox120 = New System.Windows.Forms.TextBox()
        Me.TextBox121 = New System.Windows.Forms.TextBox()
        Me.TextBox122 = New System.Windows.Forms.TextBox()
        Me.TextBox123 = New System.Windows.Forms.TextBox()
        Me.TextBox124 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox125 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox126 = New System.Windows.Forms.TextBox()
        Me.TextBox127 = New System.Windows.Forms.TextBox()
        Me.TextBox128 = New System.Windows.Forms.TextBox()
        Me.TextBox129 = New System.Windows.Forms.TextBox()
        Me.TextBox130 = New System.Windows.Forms.TextBox()
        Me.TextBox131 = New System.Windows.Forms.TextBox()
        Me.TextBox132 = New System.Windows.Forms.TextBox()
        Me.TextBox133 = New System.Windows.Forms.TextBox()
        Me.TextBox134 = New System.Windows.Forms.TextBox()
        Me.TextBox135 = New System.Windows.Forms.TextBox()
        Me.TextBox136 = New System.Windows.Forms.TextBox()
        Me.TextBox137 = New System.Windows.Forms.TextBox()
        Me.TextBox138 = New System.Windows.Forms.TextBox()
        Me.TextBox139 = New System.Windows.Forms.TextBox()
        Me.TextBox140 = New System.Windows.Forms.TextBox()
        Me.TextBox141 = New System.Windows.Forms.TextBox()
        Me.TextBox142 = New System.Windows.Forms.TextBox()
        Me.TextBox143 = New System.Windows.Forms.TextBox()
        Me.TextBox144 = New System.Windows.Forms.TextBox()
        Me.TextBox145 = New System.Windows.Forms.TextBox()
        Me.TextBox146 = New System.Windows.Forms.TextBox()
        Me.TextBox147 = New System.Windows.Forms.TextBox()
        Me.TextBox148 = New System.Windows.Forms.TextBox()
        Me.TextBox149 = New System.Windows.Forms.TextBox()
        Me.TextBox150 = New System.Windows.Forms.TextBox()
        Me.TextBox151 = New System.Windows.Forms.TextBox()
        Me.TextBox152 = New System.Windows.Forms.TextBox()
        Me.TextBox153 = New System.Windows.Forms.TextBox()
        Me.TextBox154 = New System.Windows.Forms.TextBox()
        Me.TextBox155 = New System.Windows.Forms.TextBox()
        Me.TextBox156 = New System.Windows.Forms.TextBox()
        Me.TextBox157 = New System.Windows.Forms.TextBox()
        Me.TextBox158 = New System.Windows.Forms.TextBox()
        Me.TextBox159 = New System.Windows.Forms.TextBox()
        Me.TextBox160 = New System.Windows.Forms.TextBox()
        Me.TextBox161 = New System.Windows.Forms.TextBox()
        Me.TextBox162 = New System.Windows.Forms.TextBox()
        Me.TextBox163 = New System.Windows.Forms.TextBox()
        Me.TextBox164 = New System.Windows.Forms.TextBox()
        Me.TextBox165 = New System.Windows.Forms.TextBox()
        Me.TextBox166 = New System.Windows.Forms.TextBox()
        Me.TextBox167 = New System.Windows.Forms.TextBox()
        Me.TextBox168 = New System.Windows.Forms.TextBox()
        Me.TextBox169 = New System.Windows.Forms.TextBox()
        Me.TextBox170 = New System.Windows.Forms.TextBox()
        Me.TextBox171 = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox172 = New System.Windows.Forms.TextBox()
        Me.TextBox173 = New System.Windows.Forms.TextBox()
        Me.TextBox174 = New System.Windows.Forms.TextBox()
        Me.TextBox175 = New System.Windows.Forms.TextBox()
        Me.TextBox176 = New System.Windows.Forms.TextBox()
        Me.TextBox177 = New System.Windows.Forms.TextBox()
        Me.TextBox178 = New System.Windows.Forms.TextBox()
        Me.TextBox179 = New System.Windows.Forms.TextBox()
        Me.TextBox180 = New System.Windows.Forms.TextBox()
        Me.TextBox181 = New System.Windows.Forms.TextBox()
        Me.TextBox182 = New System.Windows.Forms.TextBox()
        Me.TextBox183 = New System.Windows.Forms.TextBox()
        Me.TextBox184 = New System.Windows.Forms.TextBox()
        Me.TextBox185 = New System.Windows.Forms.TextBox()
        Me.TextBox186 = New System.Windows.Forms.TextBox()
        Me.TextBox187 = New System.Windows.Forms.TextBox()
        Me.TextBox188 = New System.Windows.Forms.TextBox()
        Me.TextBox189 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox190 = New System.Windows.Forms.TextBox()
        Me.TextBox191 = New System.Windows.Forms.TextBox()
        Me.TextBox192 = New System.Windows.Forms.TextBox()
        Me.TextBox193 = New System.Windows.Forms.TextBox()
        Me.TextBox194 = New System.Windows.Forms.TextBox()
        Me.TextBox195 = New System.Windows.Forms.TextBox()
        Me.TextBox196 = New System.Windows.Forms.TextBox()
        Me.TextBox197 = New System.Windows.Forms.TextBox()
        Me.TextBox198 = New System.Windows.Forms.TextBox()
        Me.TextBox199 = New System.Windows.Forms.TextBox()
        Me.TextBox200 = New System.Windows.Forms.TextBox()
        Me.TextBox201 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox202 = New System.Windows.Forms.TextBox()
        Me.TextBox203 = New System.Windows.Forms.TextBox()
        Me.TextBox204 = New System.Windows.Forms.TextBox()
        Me.TextBox205 = New System.Windows.Forms.TextBox()
        Me.TextBox206 = New System.Windows.Forms.TextBox()
        Me.TextBox207 = New System.Windows.Forms.TextBox()
        Me.TextBox208 = New System.Windows.Forms.TextBox()
        Me.TextBox209 = New System.Windows.Forms.TextBox()
        Me.TextBox210 = New System.Windows.Forms.TextBox()
        Me.TextBox211 = New System.Windows.Forms.TextBox()
        Me.TextBox212 = New System.Windows.Forms.TextBox()
        Me.TextBox213 = New System.Windows.Forms.TextBox()
        Me.TextBox214 = New System.Windows.Forms.TextBox()
        Me.TextBox215 = New System.Windows.Forms.TextBox()
        Me.TextBox216 = New System.Windows.Forms.TextBox()
        Me.TextBox217 = New System.Windows.Forms.TextBox()
        Me.TextBox218 = New System.Windows.Forms.TextBox()
        Me.TextBox219 = New System.Windows.Forms.TextBox()
        Me.TextBox220 = New System.Windows.Forms.TextBox()
        Me.TextBox221 = New System.Windows.Forms.TextBox()
        Me.TextBox222 = New System.Windows.Forms.TextBox()
        Me.TextBox223 = New System.Windows.Forms.TextBox()
        Me.TextBox224 = New System.Windows.Forms.TextBox()
        Me.TextBox225 = New System.Windows.Forms.TextBox()
        Me.TextBox226 = New System.Windows.Forms.TextBox()
        Me.TextBox227 = New System.Windows.Forms.TextBox()
        Me.TextBox228 = New System.Windows.Forms.TextBox()
        Me.TextBox229 = New System.Windows.Forms.TextBox()
        Me.TextBox230 = New System.Windows.Forms.TextBox()
        Me.TextBox231 = New System.Windows.Forms.TextBox()
        Me.TextBox232 = New System.Windows.Forms.TextBox()
        Me.TextBox233 = New System.Windows.Forms.TextBox()
        Me.TextBox234 = New System.Windows.Forms.TextBox()
        Me.TextBox235 = New System.Windows.Forms.TextBox()
        Me.TextBox236 = New System.Windows.Forms.TextBox()
        Me.TextBox237 = New System.Windows.Forms.TextBox()
        Me.TextBox238 = New System.Windows.Forms.TextBox()
        Me.TextBox239 = New System.Windows.Forms.TextBox()
        Me.TextBox240 = New System.Windows.Forms.TextBox()
        Me.TextBox241 = New System.Windows.Forms.TextBox()
        Me.TextBox242 = New System.Windows.Forms.TextBox()
        Me.TextBox243 = New System.Windows.Forms.TextBox()
        Me.TextBox244 = New System.Windows.Forms.TextBox()
        Me.TextBox245 = New System.Windows.Forms.TextBox()
        Me.TextBox246 = New System.Windows.Forms.TextBox()
        Me.TextBox247 = New System.Windows.Forms.TextBox()
        Me.TextBox248 = New System.Windows.Forms.TextBox()
        Me.TextBox249 = New System.Windows.Forms.TextBox()
        Me.TextBox250 = New System.Windows.Forms.TextBox()
        Me.TextBox251 = New System.Windows.Forms.TextBox()
        Me.TextBox252 = New System.Windows.Forms.TextBox()
        Me.TextBox253 = New System.Windows.Forms.TextBox()
        Me.TextBox254 = New System.Windows.Forms.TextBox()
        Me.TextBox255 = New System.Windows.Forms.TextBox()
        Me.TextBox256 = New System.Windows.Forms.TextBox()
        Me.TextBox257 = New System.Windows.Forms.TextBox()
        Me.TextBox258 = New System.Windows.Forms.TextBox()
        Me.TextBox259 = New System.Windows.Forms.TextBox()
        Me.TextBox260 = New System.Windows.Forms.TextBox()
        Me.TextBox261 = New System.Windows.Forms.TextBox()
        Me.TextBox262 = New System.Windows.Forms.TextBox()
        Me.TextBox263 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox264 = New System.Windows.Forms.TextBox()
        Me.TextBox265 = New System.Windows.Forms.TextBox()
        Me.TextBox266 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(40, 30)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(48, 19)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "国"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(884, 459)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(105, 25)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "反映実行"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(40, 56)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(48, 19)
        Me.TextBox2.TabIndex = 2
        Me.TextBox2.Text = "社"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(40, 81)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(48, 19)
        Me.TextBox3.TabIndex = 4
        Me.TextBox3.Text = "数"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(40, 107)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(48, 19)
        Me.TextBox4.TabIndex = 6
        Me.TextBox4.Text = "理"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(40, 133)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(48, 19)
        Me.TextBox5.TabIndex = 8
        Me.TextBox5.Text = "英"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(40, 159)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(48, 19)
        Me.TextBox6.TabIndex = 10
        Me.TextBox6.Text = "音"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(40, 185)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(48, 19)
        Me.TextBox7.TabIndex = 12
        Me.TextBox7.Text = "美"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(40, 211)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(48, 19)
        Me.TextBox8.TabIndex = 14
        Me.TextBox8.Text = "体"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(40, 238)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(48, 19)
        Me.TextBox9.TabIndex = 16
        Me.TextBox9.Text = "技"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(40, 263)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(48, 19)
        Me.TextBox10.TabIndex = 18
        Me.TextBox10.Text = "家"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(40, 288)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(48, 19)
        Me.TextBox11.TabIndex = 20
        Me.TextBox11.Text = "学"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(40, 313)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(48, 19)
        Me.TextBox12.TabIndex = 22
        Me.TextBox12.Text = "道"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(40, 338)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(48, 19)
        Me.TextBox13.TabIndex = 24
        Me.TextBox13.Text = "総"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(91, 32)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(48, 19)
        Me.TextBox14.TabIndex = 26
        Me.TextBox14.Text = "集"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(91, 57)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(48, 19)
        Me.TextBox15.TabIndex = 28
        Me.TextBox15.Text = "数T"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(91, 83)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(48, 19)
        Me.TextBox16.TabIndex = 30
        Me.TextBox16.Text = "英T"
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(91, 109)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(48, 19)
        Me.TextBox17.TabIndex = 32
        Me.TextBox17.Text = "数S"
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(91, 135)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(48, 19)
        Me.TextBox18.TabIndex = 34
        Me.TextBox18.Text = "書"
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(91, 161)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(48, 19)
        Me.TextBox19.TabIndex = 36
        Me.TextBox19.Text = "選"
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(221, 427)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(105, 28)
        Me.Button20.TabIndex = 38
        Me.Button20.Text = "basicdata呼込"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(221, 464)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(105, 28)
        Me.Button21.TabIndex = 39
        Me.Button21.Text = "basicdata保存"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(91, 187)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(48, 19)
        Me.TextBox20.TabIndex = 40
        Me.TextBox20.Text = "美T"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(91, 214)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(48, 19)
        Me.TextBox21.TabIndex = 41
        Me.TextBox21.Text = "英S"
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(91, 239)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(48, 19)
        Me.TextBox22.TabIndex = 42
        Me.TextBox22.Text = "音T"
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(91, 264)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(48, 19)
        Me.TextBox23.TabIndex = 45
        Me.TextBox23.Text = "行"
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(620, 36)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(48, 19)
        Me.TextBox24.TabIndex = 44
        Me.TextBox24.Text = "体育"
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(620, 75)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(48, 19)
        Me.TextBox26.TabIndex = 46
        Me.TextBox26.Text = "美術"
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(620, 94)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(48, 19)
        Me.TextBox27.TabIndex = 47
        Me.TextBox27.Text = "理科"
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(620, 56)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(48, 19)
        Me.TextBox25.TabIndex = 43
        Me.TextBox25.Text = "音楽"
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(620, 113)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(48, 19)
        Me.TextBox28.TabIndex = 48
        Me.TextBox28.Text = "理科1"
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(620, 132)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(48, 19)
        Me.TextBox29.TabIndex = 49
        Me.TextBox29.Text = "理科2"
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(620, 151)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(48, 19)
        Me.TextBox30.TabIndex = 50
        Me.TextBox30.Text = "理科3"
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(620, 170)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(48, 19)
        Me.TextBox31.TabIndex = 51
        Me.TextBox31.Text = "技術"
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(620, 189)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(48, 19)
        Me.TextBox32.TabIndex = 52
        Me.TextBox32.Text = "家庭"
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(620, 208)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(48, 19)
        Me.TextBox33.TabIndex = 53
        Me.TextBox33.Text = "木工"
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(620, 227)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(48, 19)
        Me.TextBox34.TabIndex = 54
        Me.TextBox34.Text = "被服"
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(620, 246)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(48, 19)
        Me.TextBox35.TabIndex = 55
        Me.TextBox35.Text = "PC室"
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(620, 265)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(48, 19)
        Me.TextBox36.TabIndex = 56
        Me.TextBox36.Text = "体育1"
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(620, 284)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(48, 19)
        Me.TextBox37.TabIndex = 57
        Me.TextBox37.Text = "体育2"
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(620, 303)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(48, 19)
        Me.TextBox38.TabIndex = 58
        Me.TextBox38.Text = "講堂"
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(620, 322)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(48, 19)
        Me.TextBox39.TabIndex = 59
        Me.TextBox39.Text = "多目的"
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(620, 341)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(48, 19)
        Me.TextBox40.TabIndex = 60
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(620, 360)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(48, 19)
        Me.TextBox41.TabIndex = 61
        Me.TextBox41.Text = "視聴"
        '
        'TextBox42
        '
        Me.TextBox42.Location = New System.Drawing.Point(620, 379)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(48, 19)
        Me.TextBox42.TabIndex = 62
        Me.TextBox42.Text = "－"
        '
        'TextBox43
        '
        Me.TextBox43.Location = New System.Drawing.Point(620, 398)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(48, 19)
        Me.TextBox43.TabIndex = 63
        Me.TextBox43.Text = "－"
        '
        'TextBox44
        '
        Me.TextBox44.Location = New System.Drawing.Point(444, 35)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(48, 19)
        Me.TextBox44.TabIndex = 82
        '
        'TextBox46
        '
        Me.TextBox46.Location = New System.Drawing.Point(444, 73)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(48, 19)
        Me.TextBox46.TabIndex = 80
        '
        'TextBox47
        '
        Me.TextBox47.Location = New System.Drawing.Point(444, 92)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(48, 19)
        Me.TextBox47.TabIndex = 79
        '
        'TextBox48
        '
        Me.TextBox48.Location = New System.Drawing.Point(444, 111)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(48, 19)
        Me.TextBox48.TabIndex = 78
        '
        'TextBox49
        '
        Me.TextBox49.Location = New System.Drawing.Point(444, 130)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(48, 19)
        Me.TextBox49.TabIndex = 77
        '
        'TextBox50
        '
        Me.TextBox50.Location = New System.Drawing.Point(444, 149)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(48, 19)
        Me.TextBox50.TabIndex = 76
        '
        'TextBox51
        '
        Me.TextBox51.Location = New System.Drawing.Point(444, 168)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(48, 19)
        Me.TextBox51.TabIndex = 75
        '
        'TextBox52
        '
        Me.TextBox52.Location = New System.Drawing.Point(444, 188)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(48, 19)
        Me.TextBox52.TabIndex = 74
        '
        'TextBox53
        '
        Me.TextBox53.Location = New System.Drawing.Point(444, 207)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(48, 19)
        Me.TextBox53.TabIndex = 73
        '
        'TextBox54
        '
        Me.TextBox54.Location = New System.Drawing.Point(444, 226)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(48, 19)
        Me.TextBox54.TabIndex = 72
        '
        'TextBox55
        '
        Me.TextBox55.Location = New System.Drawing.Point(444, 245)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(48, 19)
        Me.TextBox55.TabIndex = 71
        '
        'TextBox56
        '
        Me.TextBox56.Location = New System.Drawing.Point(444, 264)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(48, 19)
        Me.TextBox56.TabIndex = 70
        '
        'TextBox57
        '
        Me.TextBox57.Location = New System.Drawing.Point(444, 321)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(48, 19)
        Me.TextBox57.TabIndex = 69
        '
        'TextBox58
        '
        Me.TextBox58.Location = New System.Drawing.Point(444, 302)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New System.Drawing.Size(48, 19)
        Me.TextBox58.TabIndex = 68
        '
        'TextBox59
        '
        Me.TextBox59.Location = New System.Drawing.Point(444, 283)
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.Size = New System.Drawing.Size(48, 19)
        Me.TextBox59.TabIndex = 67
        '
        'TextBox60
        '
        Me.TextBox60.Location = New System.Drawing.Point(444, 340)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.Size = New System.Drawing.Size(48, 19)
        Me.TextBox60.TabIndex = 66
        '
        'TextBox61
        '
        Me.TextBox61.Location = New System.Drawing.Point(444, 359)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.Size = New System.Drawing.Size(48, 19)
        Me.TextBox61.TabIndex = 65
        '
        'TextBox62
        '
        Me.TextBox62.Location = New System.Drawing.Point(444, 378)
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.Size = New System.Drawing.Size(48, 19)
        Me.TextBox62.TabIndex = 64
        '
        'TextBox63
        '
        Me.TextBox63.Location = New System.Drawing.Point(498, 35)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.Size = New System.Drawing.Size(48, 19)
        Me.TextBox63.TabIndex = 101
        '
        'TextBox64
        '
        Me.TextBox64.Location = New System.Drawing.Point(498, 55)
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.Size = New System.Drawing.Size(48, 19)
        Me.TextBox64.TabIndex = 100
        '
        'TextBox65
        '
        Me.TextBox65.Location = New System.Drawing.Point(498, 74)
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New System.Drawing.Size(48, 19)
        Me.TextBox65.TabIndex = 99
        '
        'TextBox66
        '
        Me.TextBox66.Location = New System.Drawing.Point(498, 92)
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.Size = New System.Drawing.Size(48, 19)
        Me.TextBox66.TabIndex = 98
        '
        'TextBox67
        '
        Me.TextBox67.Location = New System.Drawing.Point(498, 111)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.Size = New System.Drawing.Size(48, 19)
        Me.TextBox67.TabIndex = 97
        '
        'TextBox68
        '
        Me.TextBox68.Location = New System.Drawing.Point(498, 130)
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.Size = New System.Drawing.Size(48, 19)
        Me.TextBox68.TabIndex = 96
        '
        'TextBox69
        '
        Me.TextBox69.Location = New System.Drawing.Point(498, 150)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New System.Drawing.Size(48, 19)
        Me.TextBox69.TabIndex = 95
        '
        'TextBox70
        '
        Me.TextBox70.Location = New System.Drawing.Point(498, 169)
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New System.Drawing.Size(48, 19)
        Me.TextBox70.TabIndex = 94
        '
        'TextBox71
        '
        Me.TextBox71.Location = New System.Drawing.Point(498, 188)
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.Size = New System.Drawing.Size(48, 19)
        Me.TextBox71.TabIndex = 93
        '
        'TextBox72
        '
        Me.TextBox72.Location = New System.Drawing.Point(498, 207)
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.Size = New System.Drawing.Size(48, 19)
        Me.TextBox72.TabIndex = 92
        '
        'TextBox73
        '
        Me.TextBox73.Location = New System.Drawing.Point(498, 226)
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.Size = New System.Drawing.Size(48, 19)
        Me.TextBox73.TabIndex = 91
        '
        'TextBox74
        '
        Me.TextBox74.Location = New System.Drawing.Point(498, 245)
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.Size = New System.Drawing.Size(48, 19)
        Me.TextBox74.TabIndex = 90
        '
        'TextBox75
        '
        Me.TextBox75.Location = New System.Drawing.Point(498, 264)
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.Size = New System.Drawing.Size(48, 19)
        Me.TextBox75.TabIndex = 89
        '
        'TextBox76
        '
        Me.TextBox76.Location = New System.Drawing.Point(498, 321)
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.Size = New System.Drawing.Size(48, 19)
        Me.TextBox76.TabIndex = 88
        '
        'TextBox77
        '
        Me.TextBox77.Location = New System.Drawing.Point(498, 302)
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.Size = New System.Drawing.Size(48, 19)
        Me.TextBox77.TabIndex = 87
        '
        'TextBox78
        '
        Me.TextBox78.Location = New System.Drawing.Point(498, 283)
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.Size = New System.Drawing.Size(48, 19)
        Me.TextBox78.TabIndex = 86
        '
        'TextBox79
        '
        Me.TextBox79.Location = New System.Drawing.Point(498, 341)
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.Size = New System.Drawing.Size(48, 19)
        Me.TextBox79.TabIndex = 85
        '
        'TextBox80
        '
        Me.TextBox80.Location = New System.Drawing.Point(498, 359)
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.Size = New System.Drawing.Size(48, 19)
        Me.TextBox80.TabIndex = 84
        '
        'TextBox81
        '
        Me.TextBox81.Location = New System.Drawing.Point(498, 378)
        Me.TextBox81.Name = "TextBox81"
        Me.TextBox81.Size = New System.Drawing.Size(48, 19)
        Me.TextBox81.TabIndex = 83
        '
        'TextBox82
        '
        Me.TextBox82.Location = New System.Drawing.Point(556, 35)
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.Size = New System.Drawing.Size(48, 19)
        Me.TextBox82.TabIndex = 120
        '
        'TextBox83
        '
        Me.TextBox83.Location = New System.Drawing.Point(556, 54)
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.Size = New System.Drawing.Size(48, 19)
        Me.TextBox83.TabIndex = 119
        '
        'TextBox84
        '
        Me.TextBox84.Location = New System.Drawing.Point(556, 73)
        Me.TextBox84.Name = "TextBox84"
        Me.TextBox84.Size = New System.Drawing.Size(48, 19)
        Me.TextBox84.TabIndex = 118
        '
        'TextBox85
        '
        Me.TextBox85.Location = New System.Drawing.Point(556, 92)
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.Size = New System.Drawing.Size(48, 19)
        Me.TextBox85.TabIndex = 117
        '
        'TextBox86
        '
        Me.TextBox86.Location = New System.Drawing.Point(556, 111)
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.Size = New System.Drawing.Size(48, 19)
        Me.TextBox86.TabIndex = 116
        '
        'TextBox87
        '
        Me.TextBox87.Location = New System.Drawing.Point(556, 130)
        Me.TextBox87.Name = "TextBox87"
        Me.TextBox87.Size = New System.Drawing.Size(48, 19)
        Me.TextBox87.TabIndex = 115
        '
        'TextBox88
        '
        Me.TextBox88.Location = New System.Drawing.Point(556, 149)
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.Size = New System.Drawing.Size(48, 19)
        Me.TextBox88.TabIndex = 114
        '
        'TextBox89
        '
        Me.TextBox89.Location = New System.Drawing.Point(556, 168)
        Me.TextBox89.Name = "TextBox89"
        Me.TextBox89.Size = New System.Drawing.Size(48, 19)
        Me.TextBox89.TabIndex = 113
        '
        'TextBox90
        '
        Me.TextBox90.Location = New System.Drawing.Point(556, 187)
        Me.TextBox90.Name = "TextBox90"
        Me.TextBox90.Size = New System.Drawing.Size(48, 19)
        Me.TextBox90.TabIndex = 112
        '
        'TextBox91
        '
        Me.TextBox91.Location = New System.Drawing.Point(556, 206)
        Me.TextBox91.Name = "TextBox91"
        Me.TextBox91.Size = New System.Drawing.Size(48, 19)
        Me.TextBox91.TabIndex = 111
        '
        'TextBox92
        '
        Me.TextBox92.Location = New System.Drawing.Point(556, 225)
        Me.TextBox92.Name = "TextBox92"
        Me.TextBox92.Size = New System.Drawing.Size(48, 19)
        Me.TextBox92.TabIndex = 110
        '
        'TextBox93
        '
        Me.TextBox93.Location = New System.Drawing.Point(556, 243)
        Me.TextBox93.Name = "TextBox93"
        Me.TextBox93.Size = New System.Drawing.Size(48, 19)
        Me.TextBox93.TabIndex = 109
        '
        'TextBox94
        '
        Me.TextBox94.Location = New System.Drawing.Point(556, 263)
        Me.TextBox94.Name = "TextBox94"
        Me.TextBox94.Size = New System.Drawing.Size(48, 19)
        Me.TextBox94.TabIndex = 108
        '
        'TextBox95
        '
        Me.TextBox95.Location = New System.Drawing.Point(556, 282)
        Me.TextBox95.Name = "TextBox95"
        Me.TextBox95.Size = New System.Drawing.Size(48, 19)
        Me.TextBox95.TabIndex = 107
        '
        'TextBox96
        '
        Me.TextBox96.Location = New System.Drawing.Point(556, 302)
        Me.TextBox96.Name = "TextBox96"
        Me.TextBox96.Size = New System.Drawing.Size(48, 19)
        Me.TextBox96.TabIndex = 106
        '
        'TextBox97
        '
        Me.TextBox97.Location = New System.Drawing.Point(556, 321)
        Me.TextBox97.Name = "TextBox97"
        Me.TextBox97.Size = New System.Drawing.Size(48, 19)
        Me.TextBox97.TabIndex = 105
        '
        'TextBox98
        '
        Me.TextBox98.Location = New System.Drawing.Point(556, 341)
        Me.TextBox98.Name = "TextBox98"
        Me.TextBox98.Size = New System.Drawing.Size(48, 19)
        Me.TextBox98.TabIndex = 104
        '
        'TextBox99
        '
        Me.TextBox99.Location = New System.Drawing.Point(556, 359)
        Me.TextBox99.Name = "TextBox99"
        Me.TextBox99.Size = New System.Drawing.Size(48, 19)
        Me.TextBox99.TabIndex = 103
        '
        'TextBox100
        '
        Me.TextBox100.Location = New System.Drawing.Point(556, 378)
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.Size = New System.Drawing.Size(48, 19)
        Me.TextBox100.TabIndex = 102
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(447, 404)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 12)
        Me.Label1.TabIndex = 121
        Me.Label1.Text = "Label1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(501, 404)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 12)
        Me.Label2.TabIndex = 122
        Me.Label2.Text = "Label2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(559, 404)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 12)
        Me.Label3.TabIndex = 123
        Me.Label3.Text = "Label3"
        '
        'TextBox101
        '
        Me.TextBox101.Location = New System.Drawing.Point(380, 33)
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.Size = New System.Drawing.Size(48, 19)
        Me.TextBox101.TabIndex = 124
        Me.TextBox101.Text = "1-1"
        '
        'TextBox102
        '
        Me.TextBox102.Location = New System.Drawing.Point(380, 52)
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.Size = New System.Drawing.Size(48, 19)
        Me.TextBox102.TabIndex = 125
        Me.TextBox102.Text = "1-2"
        '
        'TextBox103
        '
        Me.TextBox103.Location = New System.Drawing.Point(380, 71)
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.Size = New System.Drawing.Size(48, 19)
        Me.TextBox103.TabIndex = 126
        Me.TextBox103.Text = "1-3"
        '
        'TextBox104
        '
        Me.TextBox104.Location = New System.Drawing.Point(380, 90)
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.Size = New System.Drawing.Size(48, 19)
        Me.TextBox104.TabIndex = 127
        Me.TextBox104.Text = "1-4"
        '
        'TextBox105
        '
        Me.TextBox105.Location = New System.Drawing.Point(380, 109)
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.Size = New System.Drawing.Size(48, 19)
        Me.TextBox105.TabIndex = 128
        Me.TextBox105.Text = "1-5"
        '
        'TextBox106
        '
        Me.TextBox106.Location = New System.Drawing.Point(380, 128)
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.Size = New System.Drawing.Size(48, 19)
        Me.TextBox106.TabIndex = 129
        Me.TextBox106.Text = "1-6"
        '
        'TextBox107
        '
        Me.TextBox107.Location = New System.Drawing.Point(380, 147)
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.Size = New System.Drawing.Size(48, 19)
        Me.TextBox107.TabIndex = 130
        Me.TextBox107.Text = "1-7"
        '
        'TextBox108
        '
        Me.TextBox108.Location = New System.Drawing.Point(380, 166)
        Me.TextBox108.Name = "TextBox108"
        Me.TextBox108.Size = New System.Drawing.Size(48, 19)
        Me.TextBox108.TabIndex = 131
        Me.TextBox108.Text = "×"
        '
        'TextBox109
        '
        Me.TextBox109.Location = New System.Drawing.Point(380, 185)
        Me.TextBox109.Name = "TextBox109"
        Me.TextBox109.Size = New System.Drawing.Size(48, 19)
        Me.TextBox109.TabIndex = 132
        Me.TextBox109.Text = "2-1"
        '
        'TextBox110
        '
        Me.TextBox110.Location = New System.Drawing.Point(380, 204)
        Me.TextBox110.Name = "TextBox110"
        Me.TextBox110.Size = New System.Drawing.Size(48, 19)
        Me.TextBox110.TabIndex = 133
        Me.TextBox110.Text = "2-2"
        '
        'TextBox111
        '
        Me.TextBox111.Location = New System.Drawing.Point(380, 223)
        Me.TextBox111.Name = "TextBox111"
        Me.TextBox111.Size = New System.Drawing.Size(48, 19)
        Me.TextBox111.TabIndex = 134
        Me.TextBox111.Text = "2-3"
        '
        'TextBox112
        '
        Me.TextBox112.Location = New System.Drawing.Point(380, 242)
        Me.TextBox112.Name = "TextBox112"
        Me.TextBox112.Size = New System.Drawing.Size(48, 19)
        Me.TextBox112.TabIndex = 135
        Me.TextBox112.Text = "2-4"
        '
        'TextBox113
        '
        Me.TextBox113.Location = New System.Drawing.Point(380, 261)
        Me.TextBox113.Name = "TextBox113"
        Me.TextBox113.Size = New System.Drawing.Size(48, 19)
        Me.TextBox113.TabIndex = 136
        Me.TextBox113.Text = "2-5"
        '
        'TextBox114
        '
        Me.TextBox114.Location = New System.Drawing.Point(380, 280)
        Me.TextBox114.Name = "TextBox114"
        Me.TextBox114.Size = New System.Drawing.Size(48, 19)
        Me.TextBox114.TabIndex = 137
        Me.TextBox114.Text = "2-6"
        '
        'TextBox115
        '
        Me.TextBox115.Location = New System.Drawing.Point(380, 299)
        Me.TextBox115.Name = "TextBox115"
        Me.TextBox115.Size = New System.Drawing.Size(48, 19)
        Me.TextBox115.TabIndex = 138
        Me.TextBox115.Text = "×"
        '
        'TextBox116
        '
        Me.TextBox116.Location = New System.Drawing.Point(380, 318)
        Me.TextBox116.Name = "TextBox116"
        Me.TextBox116.Size = New System.Drawing.Size(48, 19)
        Me.TextBox116.TabIndex = 139
        Me.TextBox116.Text = "×"
        '
        'TextBox117
        '
        Me.TextBox117.Location = New System.Drawing.Point(380, 337)
        Me.TextBox117.Name = "TextBox117"
        Me.TextBox117.Size = New System.Drawing.Size(48, 19)
        Me.TextBox117.TabIndex = 140
        Me.TextBox117.Text = "3-1"
        '
        'TextBox118
        '
        Me.TextBox118.Location = New System.Drawing.Point(380, 356)
        Me.TextBox118.Name = "TextBox118"
        Me.TextBox118.Size = New System.Drawing.Size(48, 19)
        Me.TextBox118.TabIndex = 141
        Me.TextBox118.Text = "3-2"
        '
        'TextBox119
        '
        Me.TextBox119.Location = New System.Drawing.Point(380, 375)
        Me.TextBox119.Name = "TextBox119"
        Me.TextBox119.Size = New System.Drawing.Size(48, 19)
        Me.TextBox119.TabIndex = 142
        Me.TextBox119.Text = "3-3"
        '
        'TextBox120
        '
        Me.TextBox120.Location = New System.Drawing.Point(380, 394)
        Me.TextBox120.Name = "TextBox120"
        Me.TextBox120.Size = New System.Drawing.Size(48, 19)
        Me.TextBox120.TabIndex = 143
        Me.TextBox120.Text = "3-4"
        '
        'TextBox121
        '
        Me.TextBox121.Location = New System.Drawing.Point(380, 413)
        Me.TextBox121.Name = "TextBox121"
        Me.TextBox121.Size = New System.Drawing.Size(48, 19)
        Me.TextBox121.TabIndex = 144
        Me.TextBox121.Text = "3-5"
        '
        'TextBox122
        '
        Me.TextBox122.Location = New System.Drawing.Point(380, 432)
        Me.TextBox122.Name = "TextBox122"
        Me.TextBox122.Size = New System.Drawing.Size(48, 19)
        Me.TextBox122.TabIndex = 145
        Me.TextBox122.Text = "3-6"
        '
        'TextBox123
        '
        Me.TextBox123.Location = New System.Drawing.Point(380, 451)
        Me.TextBox123.Name = "TextBox123"
        Me.TextBox123.Size = New System.Drawing.Size(48, 19)
        Me.TextBox123.TabIndex = 146
        Me.TextBox123.Text = "3-7"
        '
        'TextBox124
        '
        Me.TextBox124.Location = New System.Drawing.Point(380, 470)
        Me.TextBox124.Name = "TextBox124"
        Me.TextBox124.Size = New System.Drawing.Size(48, 19)
        Me.TextBox124.TabIndex = 147
        Me.TextBox124.Text = "×"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(443, 438)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 12)
        Me.Label4.TabIndex = 148
        Me.Label4.Text = "Label4"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(443, 454)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 12)
        Me.Label5.TabIndex = 149
        Me.Label5.Text = "Label5"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(443, 472)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 12)
        Me.Label6.TabIndex = 150
        Me.Label6.Text = "Label6"
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(25, 375)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(251, 14)
        Me.Label7.TabIndex = 151
        Me.Label7.Text = "※　初回はbasicdataを作成して保存してください"
        '
        'TextBox125
        '
        Me.TextBox125.Location = New System.Drawing.Point(95, 444)
        Me.TextBox125.Name = "TextBox125"
        Me.TextBox125.Size = New System.Drawing.Size(68, 19)
        Me.TextBox125.TabIndex = 152
        Me.TextBox125.Text = "false"
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(25, 401)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(301, 28)
        Me.Label8.TabIndex = 153
        Me.Label8.Text = "　basicdata作成保存後自動呼込にする時は下のTextBoxにAUTOを入力し保存してください"
        '
        'TextBox126
        '
        Me.TextBox126.Location = New System.Drawing.Point(152, 30)
        Me.TextBox126.Name = "TextBox126"
        Me.TextBox126.Size = New System.Drawing.Size(48, 19)
        Me.TextBox126.TabIndex = 154
        '
        'TextBox127
        '
        Me.TextBox127.Location = New System.Drawing.Point(152, 56)
        Me.TextBox127.Name = "TextBox127"
        Me.TextBox127.Size = New System.Drawing.Size(48, 19)
        Me.TextBox127.TabIndex = 155
        '
        'TextBox128
        '
        Me.TextBox128.Location = New System.Drawing.Point(152, 81)
        Me.TextBox128.Name = "TextBox128"
        Me.TextBox128.Size = New System.Drawing.Size(48, 19)
        Me.TextBox128.TabIndex = 156
        '
        'TextBox129
        '
        Me.TextBox129.Location = New System.Drawing.Point(152, 107)
        Me.TextBox129.Name = "TextBox129"
        Me.TextBox129.Size = New System.Drawing.Size(48, 19)
        Me.TextBox129.TabIndex = 157
        '
        'TextBox130
        '
        Me.TextBox130.Location = New System.Drawing.Point(152, 133)
        Me.TextBox130.Name = "TextBox130"
        Me.TextBox130.Size = New System.Drawing.Size(48, 19)
        Me.TextBox130.TabIndex = 158
        '
        'TextBox131
        '
        Me.TextBox131.Location = New System.Drawing.Point(152, 158)
        Me.TextBox131.Name = "TextBox131"
        Me.TextBox131.Size = New System.Drawing.Size(48, 19)
        Me.TextBox131.TabIndex = 159
        '
        'TextBox132
        '
        Me.TextBox132.Location = New System.Drawing.Point(152, 185)
        Me.TextBox132.Name = "TextBox132"
        Me.TextBox132.Size = New System.Drawing.Size(48, 19)
        Me.TextBox132.TabIndex = 160
        '
        'TextBox133
        '
        Me.TextBox133.Location = New System.Drawing.Point(152, 211)
        Me.TextBox133.Name = "TextBox133"
        Me.TextBox133.Size = New System.Drawing.Size(48, 19)
        Me.TextBox133.TabIndex = 161
        '
        'TextBox134
        '
        Me.TextBox134.Location = New System.Drawing.Point(152, 237)
        Me.TextBox134.Name = "TextBox134"
        Me.TextBox134.Size = New System.Drawing.Size(48, 19)
        Me.TextBox134.TabIndex = 162
        '
        'TextBox135
        '
        Me.TextBox135.Location = New System.Drawing.Point(152, 263)
        Me.TextBox135.Name = "TextBox135"
        Me.TextBox135.Size = New System.Drawing.Size(48, 19)
        Me.TextBox135.TabIndex = 163
        '
        'TextBox136
        '
        Me.TextBox136.Location = New System.Drawing.Point(152, 288)
        Me.TextBox136.Name = "TextBox136"
        Me.TextBox136.Size = New System.Drawing.Size(48, 19)
        Me.TextBox136.TabIndex = 164
        '
        'TextBox137
        '
        Me.TextBox137.Location = New System.Drawing.Point(152, 311)
        Me.TextBox137.Name = "TextBox137"
        Me.TextBox137.Size = New System.Drawing.Size(48, 19)
        Me.TextBox137.TabIndex = 165
        '
        'TextBox138
        '
        Me.TextBox138.Location = New System.Drawing.Point(152, 338)
        Me.TextBox138.Name = "TextBox138"
        Me.TextBox138.Size = New System.Drawing.Size(48, 19)
        Me.TextBox138.TabIndex = 166
        '
        'TextBox139
        '
        Me.TextBox139.Location = New System.Drawing.Point(203, 32)
        Me.TextBox139.Name = "TextBox139"
        Me.TextBox139.Size = New System.Drawing.Size(48, 19)
        Me.TextBox139.TabIndex = 167
        '
        'TextBox140
        '
        Me.TextBox140.Location = New System.Drawing.Point(203, 57)
        Me.TextBox140.Name = "TextBox140"
        Me.TextBox140.Size = New System.Drawing.Size(48, 19)
        Me.TextBox140.TabIndex = 168
        '
        'TextBox141
        '
        Me.TextBox141.Location = New System.Drawing.Point(203, 84)
        Me.TextBox141.Name = "TextBox141"
        Me.TextBox141.Size = New System.Drawing.Size(48, 19)
        Me.TextBox141.TabIndex = 169
        '
        'TextBox142
        '
        Me.TextBox142.Location = New System.Drawing.Point(203, 110)
        Me.TextBox142.Name = "TextBox142"
        Me.TextBox142.Size = New System.Drawing.Size(48, 19)
        Me.TextBox142.TabIndex = 170
        '
        'TextBox143
        '
        Me.TextBox143.Location = New System.Drawing.Point(203, 135)
        Me.TextBox143.Name = "TextBox143"
        Me.TextBox143.Size = New System.Drawing.Size(48, 19)
        Me.TextBox143.TabIndex = 171
        '
        'TextBox144
        '
        Me.TextBox144.Location = New System.Drawing.Point(203, 162)
        Me.TextBox144.Name = "TextBox144"
        Me.TextBox144.Size = New System.Drawing.Size(48, 19)
        Me.TextBox144.TabIndex = 172
        '
        'TextBox145
        '
        Me.TextBox145.Location = New System.Drawing.Point(203, 188)
        Me.TextBox145.Name = "TextBox145"
        Me.TextBox145.Size = New System.Drawing.Size(48, 19)
        Me.TextBox145.TabIndex = 173
        '
        'TextBox146
        '
        Me.TextBox146.Location = New System.Drawing.Point(203, 214)
        Me.TextBox146.Name = "TextBox146"
        Me.TextBox146.Size = New System.Drawing.Size(48, 19)
        Me.TextBox146.TabIndex = 174
        '
        'TextBox147
        '
        Me.TextBox147.Location = New System.Drawing.Point(203, 240)
        Me.TextBox147.Name = "TextBox147"
        Me.TextBox147.Size = New System.Drawing.Size(48, 19)
        Me.TextBox147.TabIndex = 175
        '
        'TextBox148
        '
        Me.TextBox148.Location = New System.Drawing.Point(203, 265)
        Me.TextBox148.Name = "TextBox148"
        Me.TextBox148.Size = New System.Drawing.Size(48, 19)
        Me.TextBox148.TabIndex = 176
        '
        'TextBox149
        '
        Me.TextBox149.Location = New System.Drawing.Point(264, 30)
        Me.TextBox149.Name = "TextBox149"
        Me.TextBox149.Size = New System.Drawing.Size(48, 19)
        Me.TextBox149.TabIndex = 177
        '
        'TextBox150
        '
        Me.TextBox150.Location = New System.Drawing.Point(264, 56)
        Me.TextBox150.Name = "TextBox150"
        Me.TextBox150.Size = New System.Drawing.Size(48, 19)
        Me.TextBox150.TabIndex = 178
        '
        'TextBox151
        '
        Me.TextBox151.Location = New System.Drawing.Point(264, 81)
        Me.TextBox151.Name = "TextBox151"
        Me.TextBox151.Size = New System.Drawing.Size(48, 19)
        Me.TextBox151.TabIndex = 179
        '
        'TextBox152
        '
        Me.TextBox152.Location = New System.Drawing.Point(264, 107)
        Me.TextBox152.Name = "TextBox152"
        Me.TextBox152.Size = New System.Drawing.Size(48, 19)
        Me.TextBox152.TabIndex = 180
        '
        'TextBox153
        '
        Me.TextBox153.Location = New System.Drawing.Point(264, 133)
        Me.TextBox153.Name = "TextBox153"
        Me.TextBox153.Size = New System.Drawing.Size(48, 19)
        Me.TextBox153.TabIndex = 181
        '
        'TextBox154
        '
        Me.TextBox154.Location = New System.Drawing.Point(264, 158)
        Me.TextBox154.Name = "TextBox154"
        Me.TextBox154.Size = New System.Drawing.Size(48, 19)
        Me.TextBox154.TabIndex = 182
        '
        'TextBox155
        '
        Me.TextBox155.Location = New System.Drawing.Point(264, 185)
        Me.TextBox155.Name = "TextBox155"
        Me.TextBox155.Size = New System.Drawing.Size(48, 19)
        Me.TextBox155.TabIndex = 183
        '
        'TextBox156
        '
        Me.TextBox156.Location = New System.Drawing.Point(264, 211)
        Me.TextBox156.Name = "TextBox156"
        Me.TextBox156.Size = New System.Drawing.Size(48, 19)
        Me.TextBox156.TabIndex = 184
        '
        'TextBox157
        '
        Me.TextBox157.Location = New System.Drawing.Point(264, 238)
        Me.TextBox157.Name = "TextBox157"
        Me.TextBox157.Size = New System.Drawing.Size(48, 19)
        Me.TextBox157.TabIndex = 185
        '
        'TextBox158
        '
        Me.TextBox158.Location = New System.Drawing.Point(264, 263)
        Me.TextBox158.Name = "TextBox158"
        Me.TextBox158.Size = New System.Drawing.Size(48, 19)
        Me.TextBox158.TabIndex = 186
        '
        'TextBox159
        '
        Me.TextBox159.Location = New System.Drawing.Point(264, 288)
        Me.TextBox159.Name = "TextBox159"
        Me.TextBox159.Size = New System.Drawing.Size(48, 19)
        Me.TextBox159.TabIndex = 187
        '
        'TextBox160
        '
        Me.TextBox160.Location = New System.Drawing.Point(264, 315)
        Me.TextBox160.Name = "TextBox160"
        Me.TextBox160.Size = New System.Drawing.Size(48, 19)
        Me.TextBox160.TabIndex = 188
        '
        'TextBox161
        '
        Me.TextBox161.Location = New System.Drawing.Point(264, 338)
        Me.TextBox161.Name = "TextBox161"
        Me.TextBox161.Size = New System.Drawing.Size(48, 19)
        Me.TextBox161.TabIndex = 189
        '
        'TextBox162
        '
        Me.TextBox162.Location = New System.Drawing.Point(315, 32)
        Me.TextBox162.Name = "TextBox162"
        Me.TextBox162.Size = New System.Drawing.Size(48, 19)
        Me.TextBox162.TabIndex = 190
        '
        'TextBox163
        '
        Me.TextBox163.Location = New System.Drawing.Point(315, 56)
        Me.TextBox163.Name = "TextBox163"
        Me.TextBox163.Size = New System.Drawing.Size(48, 19)
        Me.TextBox163.TabIndex = 191
        '
        'TextBox164
        '
        Me.TextBox164.Location = New System.Drawing.Point(315, 83)
        Me.TextBox164.Name = "TextBox164"
        Me.TextBox164.Size = New System.Drawing.Size(48, 19)
        Me.TextBox164.TabIndex = 192
        '
        'TextBox165
        '
        Me.TextBox165.Location = New System.Drawing.Point(315, 109)
        Me.TextBox165.Name = "TextBox165"
        Me.TextBox165.Size = New System.Drawing.Size(48, 19)
        Me.TextBox165.TabIndex = 193
        '
        'TextBox166
        '
        Me.TextBox166.Location = New System.Drawing.Point(315, 135)
        Me.TextBox166.Name = "TextBox166"
        Me.TextBox166.Size = New System.Drawing.Size(48, 19)
        Me.TextBox166.TabIndex = 194
        '
        'TextBox167
        '
        Me.TextBox167.Location = New System.Drawing.Point(315, 161)
        Me.TextBox167.Name = "TextBox167"
        Me.TextBox167.Size = New System.Drawing.Size(48, 19)
        Me.TextBox167.TabIndex = 195
        '
        'TextBox168
        '
        Me.TextBox168.Location = New System.Drawing.Point(315, 186)
        Me.TextBox168.Name = "TextBox168"
        Me.TextBox168.Size = New System.Drawing.Size(48, 19)
        Me.TextBox168.TabIndex = 196
        '
        'TextBox169
        '
        Me.TextBox169.Location = New System.Drawing.Point(315, 213)
        Me.TextBox169.Name = "TextBox169"
        Me.TextBox169.Size = New System.Drawing.Size(48, 19)
        Me.TextBox169.TabIndex = 197
        '
        'TextBox170
        '
        Me.TextBox170.Location = New System.Drawing.Point(315, 239)
        Me.TextBox170.Name = "TextBox170"
        Me.TextBox170.Size = New System.Drawing.Size(48, 19)
        Me.TextBox170.TabIndex = 198
        '
        'TextBox171
        '
        Me.TextBox171.Location = New System.Drawing.Point(315, 264)
        Me.TextBox171.Name = "TextBox171"
        Me.TextBox171.Size = New System.Drawing.Size(48, 19)
        Me.TextBox171.TabIndex = 199
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(19, 32)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 200
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(19, 59)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 201
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(19, 84)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 202
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(19, 110)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.TabIndex = 203
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(19, 136)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox5.TabIndex = 204
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(19, 162)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox6.TabIndex = 205
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(19, 188)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox7.TabIndex = 206
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(19, 213)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox8.TabIndex = 207
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(19, 240)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox9.TabIndex = 208
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(19, 266)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox10.TabIndex = 209
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(19, 288)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox11.TabIndex = 210
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(19, 314)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox12.TabIndex = 211
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(19, 341)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox13.TabIndex = 212
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(78, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 12)
        Me.Label9.TabIndex = 213
        Me.Label9.Text = "1年教科"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(182, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 12)
        Me.Label10.TabIndex = 214
        Me.Label10.Text = "2年教科"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(292, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 12)
        Me.Label11.TabIndex = 215
        Me.Label11.Text = "3年教科"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(17, 15)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 216
        Me.Label12.Text = "連動"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(378, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 12)
        Me.Label13.TabIndex = 217
        Me.Label13.Text = "学級名"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(442, 15)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(35, 12)
        Me.Label14.TabIndex = 218
        Me.Label14.Text = "1年部"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(501, 15)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 12)
        Me.Label15.TabIndex = 219
        Me.Label15.Text = "2年部"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(559, 15)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 12)
        Me.Label16.TabIndex = 220
        Me.Label16.Text = "3年部"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(615, 15)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 12)
        Me.Label17.TabIndex = 221
        Me.Label17.Text = "他教室名"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(42, 447)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 12)
        Me.Label18.TabIndex = 222
        Me.Label18.Text = "TextBox"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(95, 291)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(44, 12)
        Me.Label19.TabIndex = 223
        Me.Label19.Text = "Label19"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(206, 291)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(44, 12)
        Me.Label20.TabIndex = 224
        Me.Label20.Text = "Label20"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(319, 291)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(44, 12)
        Me.Label21.TabIndex = 225
        Me.Label21.Text = "Label21"
        '
        'TextBox45
        '
        Me.TextBox45.Location = New System.Drawing.Point(444, 54)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(48, 19)
        Me.TextBox45.TabIndex = 81
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(677, 337)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 12)
        Me.Label22.TabIndex = 226
        Me.Label22.Text = "自動固定"
        '
        'TextBox172
        '
        Me.TextBox172.Location = New System.Drawing.Point(679, 359)
        Me.TextBox172.Name = "TextBox172"
        Me.TextBox172.Size = New System.Drawing.Size(48, 19)
        Me.TextBox172.TabIndex = 227
        Me.TextBox172.Text = "道"
        '
        'TextBox173
        '
        Me.TextBox173.Location = New System.Drawing.Point(679, 378)
        Me.TextBox173.Name = "TextBox173"
        Me.TextBox173.Size = New System.Drawing.Size(48, 19)
        Me.TextBox173.TabIndex = 228
        Me.TextBox173.Text = "学"
        '
        'TextBox174
        '
        Me.TextBox174.Location = New System.Drawing.Point(679, 397)
        Me.TextBox174.Name = "TextBox174"
        Me.TextBox174.Size = New System.Drawing.Size(48, 19)
        Me.TextBox174.TabIndex = 229
        Me.TextBox174.Text = "総"
        '
        'TextBox175
        '
        Me.TextBox175.Location = New System.Drawing.Point(679, 416)
        Me.TextBox175.Name = "TextBox175"
        Me.TextBox175.Size = New System.Drawing.Size(48, 19)
        Me.TextBox175.TabIndex = 230
        Me.TextBox175.Text = "体"
        '
        'TextBox176
        '
        Me.TextBox176.Location = New System.Drawing.Point(679, 435)
        Me.TextBox176.Name = "TextBox176"
        Me.TextBox176.Size = New System.Drawing.Size(48, 19)
        Me.TextBox176.TabIndex = 231
        Me.TextBox176.Text = "×"
        '
        'TextBox177
        '
        Me.TextBox177.Location = New System.Drawing.Point(679, 455)
        Me.TextBox177.Name = "TextBox177"
        Me.TextBox177.Size = New System.Drawing.Size(48, 19)
        Me.TextBox177.TabIndex = 232
        Me.TextBox177.Text = "×"
        '
        'TextBox178
        '
        Me.TextBox178.Location = New System.Drawing.Point(679, 36)
        Me.TextBox178.Name = "TextBox178"
        Me.TextBox178.Size = New System.Drawing.Size(48, 19)
        Me.TextBox178.TabIndex = 233
        Me.TextBox178.Text = "数T"
        '
        'TextBox179
        '
        Me.TextBox179.Location = New System.Drawing.Point(679, 55)
        Me.TextBox179.Name = "TextBox179"
        Me.TextBox179.Size = New System.Drawing.Size(48, 19)
        Me.TextBox179.TabIndex = 234
        Me.TextBox179.Text = "数S"
        '
        'TextBox180
        '
        Me.TextBox180.Location = New System.Drawing.Point(679, 75)
        Me.TextBox180.Name = "TextBox180"
        Me.TextBox180.Size = New System.Drawing.Size(48, 19)
        Me.TextBox180.TabIndex = 235
        Me.TextBox180.Text = "英T"
        '
        'TextBox181
        '
        Me.TextBox181.Location = New System.Drawing.Point(679, 94)
        Me.TextBox181.Name = "TextBox181"
        Me.TextBox181.Size = New System.Drawing.Size(48, 19)
        Me.TextBox181.TabIndex = 236
        Me.TextBox181.Text = "英S"
        '
        'TextBox182
        '
        Me.TextBox182.Location = New System.Drawing.Point(679, 113)
        Me.TextBox182.Name = "TextBox182"
        Me.TextBox182.Size = New System.Drawing.Size(48, 19)
        Me.TextBox182.TabIndex = 237
        Me.TextBox182.Text = "音T"
        '
        'TextBox183
        '
        Me.TextBox183.Location = New System.Drawing.Point(679, 132)
        Me.TextBox183.Name = "TextBox183"
        Me.TextBox183.Size = New System.Drawing.Size(48, 19)
        Me.TextBox183.TabIndex = 238
        Me.TextBox183.Text = "美T"
        '
        'TextBox184
        '
        Me.TextBox184.Location = New System.Drawing.Point(679, 151)
        Me.TextBox184.Name = "TextBox184"
        Me.TextBox184.Size = New System.Drawing.Size(48, 19)
        Me.TextBox184.TabIndex = 239
        Me.TextBox184.Text = "国T"
        '
        'TextBox185
        '
        Me.TextBox185.Location = New System.Drawing.Point(679, 170)
        Me.TextBox185.Name = "TextBox185"
        Me.TextBox185.Size = New System.Drawing.Size(48, 19)
        Me.TextBox185.TabIndex = 240
        Me.TextBox185.Text = "社T"
        '
        'TextBox186
        '
        Me.TextBox186.Location = New System.Drawing.Point(679, 189)
        Me.TextBox186.Name = "TextBox186"
        Me.TextBox186.Size = New System.Drawing.Size(48, 19)
        Me.TextBox186.TabIndex = 241
        Me.TextBox186.Text = "理T"
        '
        'TextBox187
        '
        Me.TextBox187.Location = New System.Drawing.Point(679, 208)
        Me.TextBox187.Name = "TextBox187"
        Me.TextBox187.Size = New System.Drawing.Size(48, 19)
        Me.TextBox187.TabIndex = 242
        Me.TextBox187.Text = "理S"
        '
        'TextBox188
        '
        Me.TextBox188.Location = New System.Drawing.Point(679, 227)
        Me.TextBox188.Name = "TextBox188"
        Me.TextBox188.Size = New System.Drawing.Size(48, 19)
        Me.TextBox188.TabIndex = 243
        Me.TextBox188.Text = "技T"
        '
        'TextBox189
        '
        Me.TextBox189.Location = New System.Drawing.Point(679, 246)
        Me.TextBox189.Name = "TextBox189"
        Me.TextBox189.Size = New System.Drawing.Size(48, 19)
        Me.TextBox189.TabIndex = 244
        Me.TextBox189.Text = "家T"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(699, 15)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(65, 12)
        Me.Label23.TabIndex = 245
        Me.Label23.Text = "同教科処理"
        '
        'TextBox190
        '
        Me.TextBox190.Location = New System.Drawing.Point(733, 36)
        Me.TextBox190.Name = "TextBox190"
        Me.TextBox190.Size = New System.Drawing.Size(48, 19)
        Me.TextBox190.TabIndex = 246
        Me.TextBox190.Text = "数"
        '
        'TextBox191
        '
        Me.TextBox191.Location = New System.Drawing.Point(733, 55)
        Me.TextBox191.Name = "TextBox191"
        Me.TextBox191.Size = New System.Drawing.Size(48, 19)
        Me.TextBox191.TabIndex = 247
        Me.TextBox191.Text = "数"
        '
        'TextBox192
        '
        Me.TextBox192.Location = New System.Drawing.Point(733, 75)
        Me.TextBox192.Name = "TextBox192"
        Me.TextBox192.Size = New System.Drawing.Size(48, 19)
        Me.TextBox192.TabIndex = 248
        Me.TextBox192.Text = "英"
        '
        'TextBox193
        '
        Me.TextBox193.Location = New System.Drawing.Point(733, 94)
        Me.TextBox193.Name = "TextBox193"
        Me.TextBox193.Size = New System.Drawing.Size(48, 19)
        Me.TextBox193.TabIndex = 249
        Me.TextBox193.Text = "英"
        '
        'TextBox194
        '
        Me.TextBox194.Location = New System.Drawing.Point(733, 113)
        Me.TextBox194.Name = "TextBox194"
        Me.TextBox194.Size = New System.Drawing.Size(48, 19)
        Me.TextBox194.TabIndex = 250
        Me.TextBox194.Text = "音"
        '
        'TextBox195
        '
        Me.TextBox195.Location = New System.Drawing.Point(733, 132)
        Me.TextBox195.Name = "TextBox195"
        Me.TextBox195.Size = New System.Drawing.Size(48, 19)
        Me.TextBox195.TabIndex = 251
        Me.TextBox195.Text = "美"
        '
        'TextBox196
        '
        Me.TextBox196.Location = New System.Drawing.Point(733, 151)
        Me.TextBox196.Name = "TextBox196"
        Me.TextBox196.Size = New System.Drawing.Size(48, 19)
        Me.TextBox196.TabIndex = 252
        Me.TextBox196.Text = "国"
        '
        'TextBox197
        '
        Me.TextBox197.Location = New System.Drawing.Point(733, 170)
        Me.TextBox197.Name = "TextBox197"
        Me.TextBox197.Size = New System.Drawing.Size(48, 19)
        Me.TextBox197.TabIndex = 253
        Me.TextBox197.Text = "社"
        '
        'TextBox198
        '
        Me.TextBox198.Location = New System.Drawing.Point(733, 189)
        Me.TextBox198.Name = "TextBox198"
        Me.TextBox198.Size = New System.Drawing.Size(48, 19)
        Me.TextBox198.TabIndex = 254
        Me.TextBox198.Text = "理"
        '
        'TextBox199
        '
        Me.TextBox199.Location = New System.Drawing.Point(733, 208)
        Me.TextBox199.Name = "TextBox199"
        Me.TextBox199.Size = New System.Drawing.Size(48, 19)
        Me.TextBox199.TabIndex = 255
        Me.TextBox199.Text = "理"
        '
        'TextBox200
        '
        Me.TextBox200.Location = New System.Drawing.Point(733, 226)
        Me.TextBox200.Name = "TextBox200"
        Me.TextBox200.Size = New System.Drawing.Size(48, 19)
        Me.TextBox200.TabIndex = 256
        Me.TextBox200.Text = "技"
        '
        'TextBox201
        '
        Me.TextBox201.Location = New System.Drawing.Point(733, 245)
        Me.TextBox201.Name = "TextBox201"
        Me.TextBox201.Size = New System.Drawing.Size(48, 19)
        Me.TextBox201.TabIndex = 257
        Me.TextBox201.Text = "家"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(792, 15)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 12)
        Me.Label24.TabIndex = 258
        Me.Label24.Text = "集計処理"
        '
        'TextBox202
        '
        Me.TextBox202.Location = New System.Drawing.Point(797, 36)
        Me.TextBox202.Name = "TextBox202"
        Me.TextBox202.Size = New System.Drawing.Size(48, 19)
        Me.TextBox202.TabIndex = 259
        Me.TextBox202.Text = "国"
        '
        'TextBox203
        '
        Me.TextBox203.Location = New System.Drawing.Point(797, 56)
        Me.TextBox203.Name = "TextBox203"
        Me.TextBox203.Size = New System.Drawing.Size(48, 19)
        Me.TextBox203.TabIndex = 260
        Me.TextBox203.Text = "社"
        '
        'TextBox204
        '
        Me.TextBox204.Location = New System.Drawing.Point(797, 75)
        Me.TextBox204.Name = "TextBox204"
        Me.TextBox204.Size = New System.Drawing.Size(48, 19)
        Me.TextBox204.TabIndex = 261
        Me.TextBox204.Text = "数"
        '
        'TextBox205
        '
        Me.TextBox205.Location = New System.Drawing.Point(797, 94)
        Me.TextBox205.Name = "TextBox205"
        Me.TextBox205.Size = New System.Drawing.Size(48, 19)
        Me.TextBox205.TabIndex = 262
        Me.TextBox205.Text = "理"
        '
        'TextBox206
        '
        Me.TextBox206.Location = New System.Drawing.Point(797, 113)
        Me.TextBox206.Name = "TextBox206"
        Me.TextBox206.Size = New System.Drawing.Size(48, 19)
        Me.TextBox206.TabIndex = 263
        Me.TextBox206.Text = "英"
        '
        'TextBox207
        '
        Me.TextBox207.Location = New System.Drawing.Point(797, 132)
        Me.TextBox207.Name = "TextBox207"
        Me.TextBox207.Size = New System.Drawing.Size(48, 19)
        Me.TextBox207.TabIndex = 264
        Me.TextBox207.Text = "音"
        '
        'TextBox208
        '
        Me.TextBox208.Location = New System.Drawing.Point(797, 151)
        Me.TextBox208.Name = "TextBox208"
        Me.TextBox208.Size = New System.Drawing.Size(48, 19)
        Me.TextBox208.TabIndex = 265
        Me.TextBox208.Text = "美"
        '
        'TextBox209
        '
        Me.TextBox209.Location = New System.Drawing.Point(797, 170)
        Me.TextBox209.Name = "TextBox209"
        Me.TextBox209.Size = New System.Drawing.Size(48, 19)
        Me.TextBox209.TabIndex = 266
        Me.TextBox209.Text = "体"
        '
        'TextBox210
        '
        Me.TextBox210.Location = New System.Drawing.Point(797, 189)
        Me.TextBox210.Name = "TextBox210"
        Me.TextBox210.Size = New System.Drawing.Size(48, 19)
        Me.TextBox210.TabIndex = 267
        Me.TextBox210.Text = "技"
        '
        'TextBox211
        '
        Me.TextBox211.Location = New System.Drawing.Point(797, 208)
        Me.TextBox211.Name = "TextBox211"
        Me.TextBox211.Size = New System.Drawing.Size(48, 19)
        Me.TextBox211.TabIndex = 268
        Me.TextBox211.Text = "家"
        '
        'TextBox212
        '
        Me.TextBox212.Location = New System.Drawing.Point(797, 227)
        Me.TextBox212.Name = "TextBox212"
        Me.TextBox212.Size = New System.Drawing.Size(48, 19)
        Me.TextBox212.TabIndex = 269
        Me.TextBox212.Text = "書"
        '
        'TextBox213
        '
        Me.TextBox213.Location = New System.Drawing.Point(797, 246)
        Me.TextBox213.Name = "TextBox213"
        Me.TextBox213.Size = New System.Drawing.Size(48, 19)
        Me.TextBox213.TabIndex = 270
        Me.TextBox213.Text = "道"
        '
        'TextBox214
        '
        Me.TextBox214.Location = New System.Drawing.Point(797, 265)
        Me.TextBox214.Name = "TextBox214"
        Me.TextBox214.Size = New System.Drawing.Size(48, 19)
        Me.TextBox214.TabIndex = 271
        Me.TextBox214.Text = "学"
        '
        'TextBox215
        '
        Me.TextBox215.Location = New System.Drawing.Point(797, 286)
        Me.TextBox215.Name = "TextBox215"
        Me.TextBox215.Size = New System.Drawing.Size(48, 19)
        Me.TextBox215.TabIndex = 272
        Me.TextBox215.Text = "総"
        '
        'TextBox216
        '
        Me.TextBox216.Location = New System.Drawing.Point(797, 328)
        Me.TextBox216.Name = "TextBox216"
        Me.TextBox216.Size = New System.Drawing.Size(48, 19)
        Me.TextBox216.TabIndex = 273
        Me.TextBox216.Text = "数T"
        '
        'TextBox217
        '
        Me.TextBox217.Location = New System.Drawing.Point(798, 349)
        Me.TextBox217.Name = "TextBox217"
        Me.TextBox217.Size = New System.Drawing.Size(48, 19)
        Me.TextBox217.TabIndex = 274
        Me.TextBox217.Text = "数S"
        '
        'TextBox218
        '
        Me.TextBox218.Location = New System.Drawing.Point(798, 368)
        Me.TextBox218.Name = "TextBox218"
        Me.TextBox218.Size = New System.Drawing.Size(48, 19)
        Me.TextBox218.TabIndex = 275
        Me.TextBox218.Text = "英T"
        '
        'TextBox219
        '
        Me.TextBox219.Location = New System.Drawing.Point(798, 389)
        Me.TextBox219.Name = "TextBox219"
        Me.TextBox219.Size = New System.Drawing.Size(48, 19)
        Me.TextBox219.TabIndex = 276
        Me.TextBox219.Text = "英S"
        '
        'TextBox220
        '
        Me.TextBox220.Location = New System.Drawing.Point(798, 411)
        Me.TextBox220.Name = "TextBox220"
        Me.TextBox220.Size = New System.Drawing.Size(48, 19)
        Me.TextBox220.TabIndex = 277
        Me.TextBox220.Text = "音T"
        '
        'TextBox221
        '
        Me.TextBox221.Location = New System.Drawing.Point(798, 432)
        Me.TextBox221.Name = "TextBox221"
        Me.TextBox221.Size = New System.Drawing.Size(48, 19)
        Me.TextBox221.TabIndex = 278
        Me.TextBox221.Text = "美T"
        '
        'TextBox222
        '
        Me.TextBox222.Location = New System.Drawing.Point(851, 36)
        Me.TextBox222.Name = "TextBox222"
        Me.TextBox222.Size = New System.Drawing.Size(48, 19)
        Me.TextBox222.TabIndex = 279
        Me.TextBox222.Text = "105"
        '
        'TextBox223
        '
        Me.TextBox223.Location = New System.Drawing.Point(851, 56)
        Me.TextBox223.Name = "TextBox223"
        Me.TextBox223.Size = New System.Drawing.Size(48, 19)
        Me.TextBox223.TabIndex = 280
        Me.TextBox223.Text = "105"
        '
        'TextBox224
        '
        Me.TextBox224.Location = New System.Drawing.Point(851, 75)
        Me.TextBox224.Name = "TextBox224"
        Me.TextBox224.Size = New System.Drawing.Size(48, 19)
        Me.TextBox224.TabIndex = 282
        Me.TextBox224.Text = "140"
        '
        'TextBox225
        '
        Me.TextBox225.Location = New System.Drawing.Point(851, 92)
        Me.TextBox225.Name = "TextBox225"
        Me.TextBox225.Size = New System.Drawing.Size(48, 19)
        Me.TextBox225.TabIndex = 281
        Me.TextBox225.Text = "105"
        '
        'TextBox226
        '
        Me.TextBox226.Location = New System.Drawing.Point(851, 113)
        Me.TextBox226.Name = "TextBox226"
        Me.TextBox226.Size = New System.Drawing.Size(48, 19)
        Me.TextBox226.TabIndex = 286
        Me.TextBox226.Text = "140"
        '
        'TextBox227
        '
        Me.TextBox227.Location = New System.Drawing.Point(851, 133)
        Me.TextBox227.Name = "TextBox227"
        Me.TextBox227.Size = New System.Drawing.Size(48, 19)
        Me.TextBox227.TabIndex = 285
        Me.TextBox227.Text = "45"
        '
        'TextBox228
        '
        Me.TextBox228.Location = New System.Drawing.Point(851, 151)
        Me.TextBox228.Name = "TextBox228"
        Me.TextBox228.Size = New System.Drawing.Size(48, 19)
        Me.TextBox228.TabIndex = 284
        Me.TextBox228.Text = "45"
        '
        'TextBox229
        '
        Me.TextBox229.Location = New System.Drawing.Point(851, 170)
        Me.TextBox229.Name = "TextBox229"
        Me.TextBox229.Size = New System.Drawing.Size(48, 19)
        Me.TextBox229.TabIndex = 283
        Me.TextBox229.Text = "105"
        '
        'TextBox230
        '
        Me.TextBox230.Location = New System.Drawing.Point(851, 189)
        Me.TextBox230.Name = "TextBox230"
        Me.TextBox230.Size = New System.Drawing.Size(48, 19)
        Me.TextBox230.TabIndex = 294
        Me.TextBox230.Text = "35"
        '
        'TextBox231
        '
        Me.TextBox231.Location = New System.Drawing.Point(851, 208)
        Me.TextBox231.Name = "TextBox231"
        Me.TextBox231.Size = New System.Drawing.Size(48, 19)
        Me.TextBox231.TabIndex = 293
        Me.TextBox231.Text = "35"
        '
        'TextBox232
        '
        Me.TextBox232.Location = New System.Drawing.Point(851, 227)
        Me.TextBox232.Name = "TextBox232"
        Me.TextBox232.Size = New System.Drawing.Size(48, 19)
        Me.TextBox232.TabIndex = 292
        Me.TextBox232.Text = "35"
        '
        'TextBox233
        '
        Me.TextBox233.Location = New System.Drawing.Point(851, 246)
        Me.TextBox233.Name = "TextBox233"
        Me.TextBox233.Size = New System.Drawing.Size(48, 19)
        Me.TextBox233.TabIndex = 291
        Me.TextBox233.Text = "35"
        '
        'TextBox234
        '
        Me.TextBox234.Location = New System.Drawing.Point(851, 266)
        Me.TextBox234.Name = "TextBox234"
        Me.TextBox234.Size = New System.Drawing.Size(48, 19)
        Me.TextBox234.TabIndex = 290
        Me.TextBox234.Text = "35"
        '
        'TextBox235
        '
        Me.TextBox235.Location = New System.Drawing.Point(851, 285)
        Me.TextBox235.Name = "TextBox235"
        Me.TextBox235.Size = New System.Drawing.Size(48, 19)
        Me.TextBox235.TabIndex = 289
        Me.TextBox235.Text = "50"
        '
        'TextBox236
        '
        Me.TextBox236.Location = New System.Drawing.Point(851, 303)
        Me.TextBox236.Name = "TextBox236"
        Me.TextBox236.Size = New System.Drawing.Size(48, 19)
        Me.TextBox236.TabIndex = 288
        Me.TextBox236.Text = "1015"
        '
        'TextBox237
        '
        Me.TextBox237.Location = New System.Drawing.Point(905, 36)
        Me.TextBox237.Name = "TextBox237"
        Me.TextBox237.Size = New System.Drawing.Size(48, 19)
        Me.TextBox237.TabIndex = 287
        Me.TextBox237.Text = "140"
        '
        'TextBox238
        '
        Me.TextBox238.Location = New System.Drawing.Point(905, 55)
        Me.TextBox238.Name = "TextBox238"
        Me.TextBox238.Size = New System.Drawing.Size(48, 19)
        Me.TextBox238.TabIndex = 308
        Me.TextBox238.Text = "105"
        '
        'TextBox239
        '
        Me.TextBox239.Location = New System.Drawing.Point(905, 72)
        Me.TextBox239.Name = "TextBox239"
        Me.TextBox239.Size = New System.Drawing.Size(48, 19)
        Me.TextBox239.TabIndex = 307
        Me.TextBox239.Text = "105"
        '
        'TextBox240
        '
        Me.TextBox240.Location = New System.Drawing.Point(905, 91)
        Me.TextBox240.Name = "TextBox240"
        Me.TextBox240.Size = New System.Drawing.Size(48, 19)
        Me.TextBox240.TabIndex = 306
        Me.TextBox240.Text = "140"
        '
        'TextBox241
        '
        Me.TextBox241.Location = New System.Drawing.Point(905, 113)
        Me.TextBox241.Name = "TextBox241"
        Me.TextBox241.Size = New System.Drawing.Size(48, 19)
        Me.TextBox241.TabIndex = 305
        Me.TextBox241.Text = "140"
        '
        'TextBox242
        '
        Me.TextBox242.Location = New System.Drawing.Point(905, 132)
        Me.TextBox242.Name = "TextBox242"
        Me.TextBox242.Size = New System.Drawing.Size(48, 19)
        Me.TextBox242.TabIndex = 304
        Me.TextBox242.Text = "35"
        '
        'TextBox243
        '
        Me.TextBox243.Location = New System.Drawing.Point(905, 150)
        Me.TextBox243.Name = "TextBox243"
        Me.TextBox243.Size = New System.Drawing.Size(48, 19)
        Me.TextBox243.TabIndex = 303
        Me.TextBox243.Text = "35"
        '
        'TextBox244
        '
        Me.TextBox244.Location = New System.Drawing.Point(905, 168)
        Me.TextBox244.Name = "TextBox244"
        Me.TextBox244.Size = New System.Drawing.Size(48, 19)
        Me.TextBox244.TabIndex = 302
        Me.TextBox244.Text = "105"
        '
        'TextBox245
        '
        Me.TextBox245.Location = New System.Drawing.Point(905, 188)
        Me.TextBox245.Name = "TextBox245"
        Me.TextBox245.Size = New System.Drawing.Size(48, 19)
        Me.TextBox245.TabIndex = 301
        Me.TextBox245.Text = "35"
        '
        'TextBox246
        '
        Me.TextBox246.Location = New System.Drawing.Point(905, 205)
        Me.TextBox246.Name = "TextBox246"
        Me.TextBox246.Size = New System.Drawing.Size(48, 19)
        Me.TextBox246.TabIndex = 300
        Me.TextBox246.Text = "35"
        '
        'TextBox247
        '
        Me.TextBox247.Location = New System.Drawing.Point(905, 225)
        Me.TextBox247.Name = "TextBox247"
        Me.TextBox247.Size = New System.Drawing.Size(48, 19)
        Me.TextBox247.TabIndex = 299
        Me.TextBox247.Text = "0"
        '
        'TextBox248
        '
        Me.TextBox248.Location = New System.Drawing.Point(905, 243)
        Me.TextBox248.Name = "TextBox248"
        Me.TextBox248.Size = New System.Drawing.Size(48, 19)
        Me.TextBox248.TabIndex = 298
        Me.TextBox248.Text = "35"
        '
        'TextBox249
        '
        Me.TextBox249.Location = New System.Drawing.Point(905, 264)
        Me.TextBox249.Name = "TextBox249"
        Me.TextBox249.Size = New System.Drawing.Size(48, 19)
        Me.TextBox249.TabIndex = 297
        Me.TextBox249.Text = "35"
        '
        'TextBox250
        '
        Me.TextBox250.Location = New System.Drawing.Point(905, 285)
        Me.TextBox250.Name = "TextBox250"
        Me.TextBox250.Size = New System.Drawing.Size(48, 19)
        Me.TextBox250.TabIndex = 296
        Me.TextBox250.Text = "70"
        '
        'TextBox251
        '
        Me.TextBox251.Location = New System.Drawing.Point(905, 303)
        Me.TextBox251.Name = "TextBox251"
        Me.TextBox251.Size = New System.Drawing.Size(48, 19)
        Me.TextBox251.TabIndex = 295
        Me.TextBox251.Text = "1015"
        '
        'TextBox252
        '
        Me.TextBox252.Location = New System.Drawing.Point(959, 35)
        Me.TextBox252.Name = "TextBox252"
        Me.TextBox252.Size = New System.Drawing.Size(48, 19)
        Me.TextBox252.TabIndex = 320
        Me.TextBox252.Text = "105"
        '
        'TextBox253
        '
        Me.TextBox253.Location = New System.Drawing.Point(959, 51)
        Me.TextBox253.Name = "TextBox253"
        Me.TextBox253.Size = New System.Drawing.Size(48, 19)
        Me.TextBox253.TabIndex = 319
        Me.TextBox253.Text = "140"
        '
        'TextBox254
        '
        Me.TextBox254.Location = New System.Drawing.Point(959, 71)
        Me.TextBox254.Name = "TextBox254"
        Me.TextBox254.Size = New System.Drawing.Size(48, 19)
        Me.TextBox254.TabIndex = 318
        Me.TextBox254.Text = "140"
        '
        'TextBox255
        '
        Me.TextBox255.Location = New System.Drawing.Point(959, 93)
        Me.TextBox255.Name = "TextBox255"
        Me.TextBox255.Size = New System.Drawing.Size(48, 19)
        Me.TextBox255.TabIndex = 317
        Me.TextBox255.Text = "140"
        '
        'TextBox256
        '
        Me.TextBox256.Location = New System.Drawing.Point(959, 112)
        Me.TextBox256.Name = "TextBox256"
        Me.TextBox256.Size = New System.Drawing.Size(48, 19)
        Me.TextBox256.TabIndex = 316
        Me.TextBox256.Text = "140"
        '
        'TextBox257
        '
        Me.TextBox257.Location = New System.Drawing.Point(959, 130)
        Me.TextBox257.Name = "TextBox257"
        Me.TextBox257.Size = New System.Drawing.Size(48, 19)
        Me.TextBox257.TabIndex = 315
        Me.TextBox257.Text = "35"
        '
        'TextBox258
        '
        Me.TextBox258.Location = New System.Drawing.Point(959, 148)
        Me.TextBox258.Name = "TextBox258"
        Me.TextBox258.Size = New System.Drawing.Size(48, 19)
        Me.TextBox258.TabIndex = 314
        Me.TextBox258.Text = "35"
        '
        'TextBox259
        '
        Me.TextBox259.Location = New System.Drawing.Point(959, 168)
        Me.TextBox259.Name = "TextBox259"
        Me.TextBox259.Size = New System.Drawing.Size(48, 19)
        Me.TextBox259.TabIndex = 313
        Me.TextBox259.Text = "105"
        '
        'TextBox260
        '
        Me.TextBox260.Location = New System.Drawing.Point(959, 185)
        Me.TextBox260.Name = "TextBox260"
        Me.TextBox260.Size = New System.Drawing.Size(48, 19)
        Me.TextBox260.TabIndex = 312
        Me.TextBox260.Text = "18"
        '
        'TextBox261
        '
        Me.TextBox261.Location = New System.Drawing.Point(959, 205)
        Me.TextBox261.Name = "TextBox261"
        Me.TextBox261.Size = New System.Drawing.Size(48, 19)
        Me.TextBox261.TabIndex = 311
        Me.TextBox261.Text = "17"
        '
        'TextBox262
        '
        Me.TextBox262.Location = New System.Drawing.Point(959, 223)
        Me.TextBox262.Name = "TextBox262"
        Me.TextBox262.Size = New System.Drawing.Size(48, 19)
        Me.TextBox262.TabIndex = 310
        Me.TextBox262.Text = "0"
        '
        'TextBox263
        '
        Me.TextBox263.Location = New System.Drawing.Point(959, 244)
        Me.TextBox263.Name = "TextBox263"
        Me.TextBox263.Size = New System.Drawing.Size(48, 19)
        Me.TextBox263.TabIndex = 309
        Me.TextBox263.Text = "35"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(966, 17)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(23, 12)
        Me.Label25.TabIndex = 323
        Me.Label25.Text = "3年"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(914, 16)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(23, 12)
        Me.Label26.TabIndex = 322
        Me.Label26.Text = "2年"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(859, 15)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(23, 12)
        Me.Label27.TabIndex = 321
        Me.Label27.Text = "1年"
        '
        'TextBox264
        '
        Me.TextBox264.Location = New System.Drawing.Point(959, 263)
        Me.TextBox264.Name = "TextBox264"
        Me.TextBox264.Size = New System.Drawing.Size(48, 19)
        Me.TextBox264.TabIndex = 326
        Me.TextBox264.Text = "35"
        '
        'TextBox265
        '
        Me.TextBox265.Location = New System.Drawing.Point(959, 284)
        Me.TextBox265.Name = "TextBox265"
        Me.TextBox265.Size = New System.Drawing.Size(48, 19)
        Me.TextBox265.TabIndex = 325
        Me.TextBox265.Text = "70"
        '
        'TextBox266
        '
        Me.TextBox266.Location = New System.Drawing.Point(959, 305)
        Me.TextBox266.Name = "TextBox266"
        Me.TextBox266.Size = New System.Drawing.Size(48, 19)
        Me.TextBox266.TabIndex = 324
        Me.TextBox266.Text = "1015"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(805, 308)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 12)
        Me.Label28.TabIndex = 327
        Me.Label28.Text = "合計"
        '
        'Label29
        '
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(496, 432)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(124, 38)
        Me.Label29.TabIndex = 328
        Me.Label29.Text = "※　学級担任はクラス順" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　 に入力してください。"
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1023, 507)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.TextBox264)
        Me.Controls.Add(Me.TextBox265)
        Me.Controls.Add(Me.TextBox266)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.TextBox252)
        Me.Controls.Add(Me.TextBox253)
        Me.Controls.Add(Me.TextBox254)
        Me.Controls.Add(Me.TextBox255)
        Me.Controls.Add(Me.TextBox256)
        Me.Controls.Add(Me.TextBox257)
        Me.Controls.Add(Me.TextBox258)
        Me.Controls.Add(Me.TextBox259)
        Me.Controls.Add(Me.TextBox260)
        Me.Controls.Add(Me.TextBox261)
        Me.Controls.Add(Me.TextBox262)
        Me.Controls.Add(Me.TextBox263)
        Me.Controls.Add(Me.TextBox238)
        Me.Controls.Add(Me.TextBox239)
        Me.Controls.Add(Me.TextBox240)
        Me.Controls.Add(Me.TextBox241)
        Me.Controls.Add(Me.TextBox242)
        Me.Controls.Add(Me.TextBox243)
        Me.Controls.Add(Me.TextBox244)
        Me.Controls.Add(Me.TextBox245)
        Me.Controls.Add(Me.TextBox246)
        Me.Controls.Add(Me.TextBox247)
        Me.Controls.Add(Me.TextBox248)
        Me.Controls.Add(Me.TextBox249)
        Me.Controls.Add(Me.TextBox250)
        Me.Controls.Add(Me.TextBox251)
        Me.Controls.Add(Me.TextBox230)
        Me.Controls.Add(Me.TextBox231)
        Me.Controls.Add(Me.TextBox232)
        Me.Controls.Add(Me.TextBox233)
        Me.Controls.Add(Me.TextBox234)
        Me.Controls.Add(Me.TextBox235)
        Me.Controls.Add(Me.TextBox236)
        Me.Controls.Add(Me.TextBox237)
        Me.Controls.Add(Me.TextBox226)
        Me.Controls.Add(Me.TextBox227)
        Me.Controls.Add(Me.TextBox228)
        Me.Controls.Add(Me.TextBox229)
        Me.Controls.Add(Me.TextBox224)
        Me.Controls.Add(Me.TextBox225)
        Me.Controls.Add(Me.TextBox223)
        Me.Controls.Add(Me.TextBox222)
        Me.Controls.Add(Me.TextBox221)
        Me.Controls.Add(Me.TextBox220)
        Me.Controls.Add(Me.TextBox219)
        Me.Controls.Add(Me.TextBox218)
        Me.Controls.Add(Me.TextBox217)
        Me.Controls.Add(Me.TextBox216)
        Me.Controls.Add(Me.TextBox215)
        Me.Controls.Add(Me.TextBox214)
        Me.Controls.Add(Me.TextBox213)
        Me.Controls.Add(Me.TextBox212)
        Me.Controls.Add(Me.TextBox211)
        Me.Controls.Add(Me.TextBox210)
        Me.Controls.Add(Me.TextBox209)
        Me.Controls.Add(Me.TextBox208)
        Me.Controls.Add(Me.TextBox207)
        Me.Controls.Add(Me.TextBox206)
        Me.Controls.Add(Me.TextBox205)
        Me.Controls.Add(Me.TextBox204)
        Me.Controls.Add(Me.TextBox203)
        Me.Controls.Add(Me.TextBox202)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.TextBox201)
        Me.Controls.Add(Me.TextBox200)
        Me.Controls.Add(Me.TextBox199)
        Me.Controls.Add(Me.TextBox198)
        Me.Controls.Add(Me.TextBox197)
        Me.Controls.Add(Me.TextBox196)
        Me.Controls.Add(Me.TextBox195)
        Me.Controls.Add(Me.TextBox194)
        Me.Controls.Add(Me.TextBox193)
        Me.Controls.Add(Me.TextBox192)
        Me.Controls.Add(Me.TextBox191)
        Me.Controls.Add(Me.TextBox190)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TextBox189)
        Me.Controls.Add(Me.TextBox188)
        Me.Controls.Add(Me.TextBox187)
        Me.Controls.Add(Me.TextBox186)
        Me.Controls.Add(Me.TextBox185)
        Me.Controls.Add(Me.TextBox184)
        Me.Controls.Add(Me.TextBox183)
        Me.Controls.Add(Me.TextBox182)
        Me.Controls.Add(Me.TextBox181)
        Me.Controls.Add(Me.TextBox180)
        Me.Controls.Add(Me.TextBox179)
        Me.Controls.Add(Me.TextBox178)
        Me.Controls.Add(Me.TextBox177)
        Me.Controls.Add(Me.TextBox176)
        Me.Controls.Add(Me.TextBox175)
        Me.Controls.Add(Me.TextBox174)
        Me.Controls.Add(Me.TextBox173)
        Me.Controls.Add(Me.TextBox172)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CheckBox13)
        Me.Controls.Add(Me.CheckBox12)
        Me.Controls.Add(Me.CheckBox11)
        Me.Controls.Add(Me.CheckBox10)
        Me.Controls.Add(Me.CheckBox9)
        Me.Controls.Add(Me.CheckBox8)
        Me.Controls.Add(Me.CheckBox7)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.TextBox171)
        Me.Controls.Add(Me.TextBox170)
        Me.Controls.Add(Me.TextBox169)
        Me.Controls.Add(Me.TextBox168)
        Me.Controls.Add(Me.TextBox167)
        Me.Controls.Add(Me.TextBox166)
        Me.Controls.Add(Me.TextBox165)
        Me.Controls.Add(Me.TextBox164)
        Me.Controls.Add(Me.TextBox163)
        Me.Controls.Add(Me.TextBox162)
        Me.Controls.Add(Me.TextBox161)
        Me.Controls.Add(Me.TextBox160)
        Me.Controls.Add(Me.TextBox159)
        Me.Controls.Add(Me.TextBox158)
        Me.Controls.Add(Me.TextBox157)
        Me.Controls.Add(Me.TextBox156)
        Me.Controls.Add(Me.TextBox155)
        Me.Controls.Add(Me.TextBox154)
        Me.Controls.Add(Me.TextBox153)
        Me.Controls.Add(Me.TextBox152)
        Me.Controls.Add(Me.TextBox151)
        Me.Controls.Add(Me.TextBox150)
        Me.Controls.Add(Me.TextBox149)
        Me.Controls.Add(Me.TextBox148)
        Me.Controls.Add(Me.TextBox147)
        Me.Controls.Add(Me.TextBox146)
        Me.Controls.Add(Me.TextBox145)
        Me.Controls.Add(Me.TextBox144)
        Me.Controls.Add(Me.TextBox143)
        Me.Controls.Add(Me.TextBox142)
        Me.Controls.Add(Me.TextBox141)
        Me.Controls.Add(Me.TextBox140)
        Me.Controls.Add(Me.TextBox139)
        Me.Controls.Add(Me.TextBox138)
        Me.Controls.Add(Me.TextBox137)
        Me.Controls.Add(Me.TextBox136)
        Me.Controls.Add(Me.TextBox135)
        Me.Controls.Add(Me.TextBox134)
        Me.Controls.Add(Me.TextBox133)
        Me.Controls.Add(Me.TextBox132)
        Me.Controls.Add(Me.TextBox131)
        Me.Controls.Add(Me.TextBox130)
        Me.Controls.Add(Me.TextBox129)
        Me.Controls.Add(Me.TextBox128)
        Me.Controls.Add(Me.TextBox127)
        Me.Controls.Add(Me.TextBox126)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBox125)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox124)
        Me.Controls.Add(Me.TextBox123)
        Me.Controls.Add(Me.TextBox122)
        Me.Controls.Add(Me.TextBox121)
        Me.Controls.Add(Me.TextBox120)
        Me.Controls.Add(Me.TextBox119)
        Me.Controls.Add(Me.TextBox118)
        Me.Controls.Add(Me.TextBox117)
        Me.Controls.Add(Me.TextBox116)
        Me.Controls.Add(Me.TextBox115)
        Me.Controls.Add(Me.TextBox114)
        Me.Controls.Add(Me.TextBox113)
        Me.Controls.Add(Me.TextBox112)
        Me.Controls.Add(Me.TextBox111)
        Me.Controls.Add(Me.TextBox110)
        Me.Controls.Add(Me.TextBox109)
        Me.Controls.Add(Me.TextBox108)
        Me.Controls.Add(Me.TextBox107)
        Me.Controls.Add(Me.TextBox106)
        Me.Controls.Add(Me.TextBox105)
        Me.Controls.Add(Me.TextBox104)
        Me.Controls.Add(Me.TextBox103)
        Me.Controls.Add(Me.TextBox102)
        Me.Controls.Add(Me.TextBox101)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox82)
        Me.Controls.Add(Me.TextBox83)
        Me.Controls.Add(Me.TextBox84)
        Me.Controls.Add(Me.TextBox85)
        Me.Controls.Add(Me.TextBox86)
        Me.Controls.Add(Me.TextBox87)
        Me.Controls.Add(Me.TextBox88)
        Me.Controls.Add(Me.TextBox89)
        Me.Controls.Add(Me.TextBox90)
        Me.Controls.Add(Me.TextBox91)
        Me.Controls.Add(Me.TextBox92)
        Me.Controls.Add(Me.TextBox93)
        Me.Controls.Add(Me.TextBox94)
        Me.Controls.Add(Me.TextBox95)
        Me.Controls.Add(Me.TextBox96)
        Me.Controls.Add(Me.TextBox97)
        Me.Controls.Add(Me.TextBox98)
        Me.Controls.Add(Me.TextBox99)
        Me.Controls.Add(Me.TextBox100)
        Me.Controls.Add(Me.TextBox63)
        Me.Controls.Add(Me.TextBox64)
        Me.Controls.Add(Me.TextBox65)
        Me.Controls.Add(Me.TextBox66)
        Me.Controls.Add(Me.TextBox67)
        Me.Controls.Add(Me.TextBox68)
        Me.Controls.Add(Me.TextBox69)
        Me.Controls.Add(Me.TextBox70)
        Me.Controls.Add(Me.TextBox71)
        Me.Controls.Add(Me.TextBox72)
        Me.Controls.Add(Me.TextBox73)
        Me.Controls.Add(Me.TextBox74)
        Me.Controls.Add(Me.TextBox75)
        Me.Controls.Add(Me.TextBox76)
        Me.Controls.Add(Me.TextBox77)
        Me.Controls.Add(Me.TextBox78)
        Me.Controls.Add(Me.TextBox79)
        Me.Controls.Add(Me.TextBox80)
        Me.Controls.Add(Me.TextBox81)
        Me.Controls.Add(Me.TextBox44)
        Me.Controls.Add(Me.TextBox45)
        Me.Controls.Add(Me.TextBox46)
        Me.Controls.Add(Me.TextBox47)
        Me.Controls.Add(Me.TextBox48)
        Me.Controls.Add(Me.TextBox49)
        Me.Controls.Add(Me.TextBox50)
        Me.Controls.Add(Me.TextBox51)
        Me.Controls.Add(Me.TextBox52)
        Me.Controls.Add(Me.TextBox53)
        Me.Controls.Add(Me.TextBox54)
        Me.Controls.Add(Me.TextBox55)
        Me.Controls.Add(Me.TextBox56)
        Me.Controls.Add(Me.TextBox57)
        Me.Controls.Add(Me.TextBox58)
        Me.Controls.Add(Me.TextBox59)
        Me.Controls.Add(Me.TextBox60)
        Me.Controls.Add(Me.TextBox61)
        Me.Controls.Add(Me.TextBox62)
        Me.Controls.Add(Me.TextBox43)
        Me.Controls.Add(Me.TextBox42)
        Me.Controls.Add(Me.TextBox41)
        Me.Controls.Add(Me.TextBox40)
        Me.Controls.Add(Me.TextBox39)
        Me.Controls.Add(Me.TextBox38)
        Me.Controls.Add(Me.TextBox37)
        Me.Controls.Add(Me.TextBox36)
        Me.Controls.Add(Me.TextBox35)
        Me.Controls.Add(Me.TextBox34)
        Me.Controls.Add(Me.TextBox33)
        Me.Controls.Add(Me.TextBox32)
        Me.Controls.Add(Me.TextBox31)
        Me.Controls.Add(Me.TextBox30)
        Me.Controls.Add(Me.TextBox29)
        Me.Controls.Add(Me.TextBox28)
        Me.Controls.Add(Me.TextBox27)
        Me.Controls.Add(Me.TextBox26)
        Me.Controls.Add(Me.TextBox23)
        Me.Controls.Add(Me.TextBox24)
        Me.Controls.Add(Me.TextBox25)
        Me.Controls.Add(Me.TextBox22)
        Me.Controls.Add(Me.TextBox21)
        Me.Controls.Add(Me.TextBox20)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.TextBox19)
        Me.Controls.Add(Me.TextBox18)
        Me.Controls.Add(Me.TextBox17)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox1)
        Me.Name = "Form3"
        Me.Text = "Form3"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents TextBox14 As TextBox
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents TextBox18 As TextBox
    Friend WithEvents TextBox19 As TextBox
    Friend WithEvents Button20 As Button
    Friend WithEvents Button21 As Button
    Friend WithEvents TextBox20 As TextBox
    Friend WithEvents TextBox21 As TextBox
    Friend WithEvents TextBox22 As TextBox
    Friend WithEvents TextBox23 As TextBox
    Friend WithEvents TextBox24 As TextBox
    Friend WithEvents TextBox26 As TextBox
    Friend WithEvents TextBox27 As TextBox
    Friend WithEvents TextBox25 As TextBox
    Friend WithEvents TextBox28 As TextBox
    Friend WithEvents TextBox29 As TextBox
    Friend WithEvents TextBox30 As TextBox
    Friend WithEvents TextBox31 As TextBox
    Friend WithEvents TextBox32 As TextBox
    Friend WithEvents TextBox33 As TextBox
    Friend WithEvents TextBox34 As TextBox
    Friend WithEvents TextBox35 As TextBox
    Friend WithEvents TextBox36 As TextBox
    Friend WithEvents TextBox37 As TextBox
    Friend WithEvents TextBox38 As TextBox
    Friend WithEvents TextBox39 As TextBox
    Friend WithEvents TextBox40 As TextBox
    Friend WithEvents TextBox41 As TextBox
    Friend WithEvents TextBox42 As TextBox
    Friend WithEvents TextBox43 As TextBox
    Friend WithEvents TextBox44 As TextBox
    Friend WithEvents TextBox46 As TextBox
    Friend WithEvents TextBox47 As TextBox
    Friend WithEvents TextBox48 As TextBox
    Friend WithEvents TextBox49 As TextBox
    Friend WithEvents TextBox50 As TextBox
    Friend WithEvents TextBox51 As TextBox
    Friend WithEvents TextBox52 As TextBox
    Friend WithEvents TextBox53 As TextBox
    Friend WithEvents TextBox54 As TextBox
    Friend WithEvents TextBox55 As TextBox
    Friend WithEvents TextBox56 As TextBox
    Friend WithEvents TextBox57 As TextBox
    Friend WithEvents TextBox58 As TextBox
    Friend WithEvents TextBox59 As TextBox
    Friend WithEvents TextBox60 As TextBox
    Friend WithEvents TextBox61 As TextBox
    Friend WithEvents TextBox62 As TextBox
    Friend WithEvents TextBox63 As TextBox
    Friend WithEvents TextBox64 As TextBox
    Friend WithEvents TextBox65 As TextBox
    Friend WithEvents TextBox66 As TextBox
    Friend WithEvents TextBox67 As TextBox
    Friend WithEvents TextBox68 As TextBox
    Friend WithEvents TextBox69 As TextBox
    Friend WithEvents TextBox70 As TextBox
    Friend WithEvents TextBox71 As TextBox
    Friend WithEvents TextBox72 As TextBox
    Friend WithEvents TextBox73 As TextBox
    Friend WithEvents TextBox74 As TextBox
    Friend WithEvents TextBox75 As TextBox
    Friend WithEvents TextBox76 As TextBox
    Friend WithEvents TextBox77 As TextBox
    Friend WithEvents TextBox78 As TextBox
    Friend WithEvents TextBox79 As TextBox
    Friend WithEvents TextBox80 As TextBox
    Friend WithEvents TextBox81 As TextBox
    Friend WithEvents TextBox82 As TextBox
    Friend WithEvents TextBox83 As TextBox
    Friend WithEvents TextBox84 As TextBox
    Friend WithEvents TextBox85 As TextBox
    Friend WithEvents TextBox86 As TextBox
    Friend WithEvents TextBox87 As TextBox
    Friend WithEvents TextBox88 As TextBox
    Friend WithEvents TextBox89 As TextBox
    Friend WithEvents TextBox90 As TextBox
    Friend WithEvents TextBox91 As TextBox
    Friend WithEvents TextBox92 As TextBox
    Friend WithEvents TextBox93 As TextBox
    Friend WithEvents TextBox94 As TextBox
    Friend WithEvents TextBox95 As TextBox
    Friend WithEvents TextBox96 As TextBox
    Friend WithEvents TextBox97 As TextBox
    Friend WithEvents TextBox98 As TextBox
    Friend WithEvents TextBox99 As TextBox
    Friend WithEvents TextBox100 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBox101 As TextBox
    Friend WithEvents TextBox102 As TextBox
    Friend WithEvents TextBox103 As TextBox
    Friend WithEvents TextBox104 As TextBox
    Friend WithEvents TextBox105 As TextBox
    Friend WithEvents TextBox106 As TextBox
    Friend WithEvents TextBox107 As TextBox
    Friend WithEvents TextBox108 As TextBox
    Friend WithEvents TextBox109 As TextBox
    Friend WithEvents TextBox110 As TextBox
    Friend WithEvents TextBox111 As TextBox
    Friend WithEvents TextBox112 As TextBox
    Friend WithEvents TextBox113 As TextBox
    Friend WithEvents TextBox114 As TextBox
    Friend WithEvents TextBox115 As TextBox
    Friend WithEvents TextBox116 As TextBox
    Friend WithEvents TextBox117 As TextBox
    Friend WithEvents TextBox118 As TextBox
    Friend WithEvents TextBox119 As TextBox
    Friend WithEvents TextBox120 As TextBox
    Friend WithEvents TextBox121 As TextBox
    Friend WithEvents TextBox122 As TextBox
    Friend WithEvents TextBox123 As TextBox
    Friend WithEvents TextBox124 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents TextBox126 As TextBox
    Friend WithEvents TextBox127 As TextBox
    Friend WithEvents TextBox128 As TextBox
    Friend WithEvents TextBox129 As TextBox
    Friend WithEvents TextBox130 As TextBox
    Friend WithEvents TextBox131 As TextBox
    Friend WithEvents TextBox132 As TextBox
    Friend WithEvents TextBox133 As TextBox
    Friend WithEvents TextBox134 As TextBox
    Friend WithEvents TextBox135 As TextBox
    Friend WithEvents TextBox136 As TextBox
    Friend WithEvents TextBox137 As TextBox
    Friend WithEvents TextBox138 As TextBox
    Friend WithEvents TextBox139 As TextBox
    Friend WithEvents TextBox140 As TextBox
    Friend WithEvents TextBox141 As TextBox
    Friend WithEvents TextBox142 As TextBox
    Friend WithEvents TextBox143 As TextBox
    Friend WithEvents TextBox144 As TextBox
    Friend WithEvents TextBox145 As TextBox
    Friend WithEvents TextBox146 As TextBox
    Friend WithEvents TextBox147 As TextBox
    Friend WithEvents TextBox148 As TextBox
    Friend WithEvents TextBox149 As TextBox
    Friend WithEvents TextBox150 As TextBox
    Friend WithEvents TextBox151 As TextBox
    Friend WithEvents TextBox152 As TextBox
    Friend WithEvents TextBox153 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox154 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox155 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox156 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox157 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox158 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox159 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox160 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox161 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox162 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox163 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox164 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox165 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox166 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox167 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox168 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox169 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox170 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox171 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox172 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox173 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox174 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox175 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox176 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox177 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox178 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox179 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox180 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox181 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox182 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox183 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox184 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox185 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox186 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox187 As TextBox
    Friend WithEvents TextBox188 As TextBox
    Friend WithEvents TextBox189 As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents TextBox190 As TextBox
    Friend WithEvents TextBox191 As TextBox
    Friend WithEvents TextBox192 As TextBox
    Friend WithEvents TextBox193 As TextBox
    Friend WithEvents TextBox194 As TextBox
    Friend WithEvents TextBox195 As TextBox
    Friend WithEvents TextBox196 As TextBox
    Friend WithEvents TextBox197 As TextBox
    Friend WithEvents TextBox198 As TextBox
    Friend WithEvents TextBox199 As TextBox
    Friend WithEvents TextBox200 As TextBox
    Friend WithEvents TextBox201 As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents TextBox202 As TextBox
    Friend WithEvents TextBox203 As TextBox
    Friend WithEvents TextBox204 As TextBox
    Friend WithEvents TextBox205 As TextBox
    Friend WithEvents TextBox206 As TextBox
    Friend WithEvents TextBox207 As TextBox
    Friend WithEvents TextBox208 As TextBox
    Friend WithEvents TextBox209 As TextBox
    Friend WithEvents TextBox210 As TextBox
    Friend WithEvents TextBox211 As TextBox
    Friend WithEvents TextBox212 As TextBox
    Friend WithEvents TextBox213 As TextBox
    Friend WithEvents TextBox214 As TextBox
    Friend WithEvents TextBox215 As TextBox
    Friend WithEvents TextBox216 As TextBox
    Friend WithEvents TextBox217 As TextBox
    Friend WithEvents TextBox218 As TextBox
    Friend WithEvents TextBox219 As TextBox
    Friend WithEvents TextBox220 As TextBox
    Friend WithEvents TextBox221 As TextBox
    Friend WithEvents TextBox222 As TextBox
    Friend WithEvents TextBox223 As TextBox
    Friend WithEvents TextBox224 As TextBox
    Friend WithEvents TextBox225 As TextBox
    Friend WithEvents TextBox226 As TextBox
    Friend WithEvents TextBox227 As TextBox
    Friend WithEvents TextBox228 As TextBox
    Friend WithEvents TextBox229 As TextBox
    Friend WithEvents TextBox230 As TextBox
    Friend WithEvents TextBox231 As TextBox
    Friend WithEvents TextBox232 As TextBox
    Friend WithEvents TextBox233 As TextBox
    Friend WithEvents TextBox234 As TextBox
    Friend WithEvents TextBox235 As TextBox
    Friend WithEvents TextBox236 As TextBox
    Friend WithEvents TextBox237 As TextBox
    Friend WithEvents TextBox238 As TextBox
    Friend WithEvents TextBox239 As TextBox
    Friend WithEvents TextBox240 As TextBox
    Friend WithEvents TextBox241 As TextBox
    Friend WithEvents TextBox242 As TextBox
    Friend WithEvents TextBox243 As TextBox
    Friend WithEvents TextBox244 As TextBox
    Friend WithEvents TextBox245 As TextBox
    Friend WithEvents TextBox246 As TextBox
    Friend WithEvents TextBox247 As TextBox
End Class
