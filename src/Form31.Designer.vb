<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form31
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Location = New System.Drawing.Point(11, 43)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1350, 950)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LightGreen
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(1377, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(167, 68)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "学級時間割画像設定"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(110, 42)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(40, 20)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "消去"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(64, 42)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(40, 20)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "実行"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(18, 42)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(40, 20)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "配置"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(127, 14)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(32, 19)
        Me.TextBox4.TabIndex = 3
        Me.TextBox4.Text = "450"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(89, 14)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(32, 19)
        Me.TextBox3.TabIndex = 2
        Me.TextBox3.Text = "1100"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(51, 14)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(32, 19)
        Me.TextBox2.TabIndex = 1
        Me.TextBox2.Text = "20"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(13, 14)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(32, 19)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "0"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Pink
        Me.GroupBox2.Controls.Add(Me.Button6)
        Me.GroupBox2.Controls.Add(Me.TextBox8)
        Me.GroupBox2.Controls.Add(Me.Button5)
        Me.GroupBox2.Controls.Add(Me.TextBox5)
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.TextBox7)
        Me.GroupBox2.Controls.Add(Me.TextBox6)
        Me.GroupBox2.Location = New System.Drawing.Point(1377, 95)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(167, 72)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "教師時間割画像設定"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(111, 44)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(40, 20)
        Me.Button6.TabIndex = 4
        Me.Button6.Text = "消去"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(129, 14)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(32, 19)
        Me.TextBox8.TabIndex = 0
        Me.TextBox8.Text = "480"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(64, 43)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(40, 20)
        Me.Button5.TabIndex = 5
        Me.Button5.Text = "実行"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(15, 16)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(32, 19)
        Me.TextBox5.TabIndex = 3
        Me.TextBox5.Text = "0"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(18, 44)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(40, 20)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "配置"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(91, 15)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(32, 19)
        Me.TextBox7.TabIndex = 1
        Me.TextBox7.Text = "1100"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(53, 15)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(32, 19)
        Me.TextBox6.TabIndex = 2
        Me.TextBox6.Text = "470"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.LemonChiffon
        Me.GroupBox3.Controls.Add(Me.Button12)
        Me.GroupBox3.Controls.Add(Me.Button11)
        Me.GroupBox3.Controls.Add(Me.Button10)
        Me.GroupBox3.Controls.Add(Me.TextBox13)
        Me.GroupBox3.Controls.Add(Me.TextBox14)
        Me.GroupBox3.Controls.Add(Me.TextBox16)
        Me.GroupBox3.Controls.Add(Me.TextBox15)
        Me.GroupBox3.Location = New System.Drawing.Point(1377, 252)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(167, 72)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "収集計画像設定"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(110, 43)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(40, 20)
        Me.Button12.TabIndex = 4
        Me.Button12.Text = "消去"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(64, 43)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(40, 20)
        Me.Button11.TabIndex = 5
        Me.Button11.Text = "実行"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(18, 43)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(40, 20)
        Me.Button10.TabIndex = 6
        Me.Button10.Text = "配置"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(13, 18)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(32, 19)
        Me.TextBox13.TabIndex = 3
        Me.TextBox13.Text = "1100"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(51, 18)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(32, 19)
        Me.TextBox14.TabIndex = 2
        Me.TextBox14.Text = "490"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(127, 16)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(32, 19)
        Me.TextBox16.TabIndex = 0
        Me.TextBox16.Text = "350"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(89, 18)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(32, 19)
        Me.TextBox15.TabIndex = 1
        Me.TextBox15.Text = "250"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(18, 39)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(40, 20)
        Me.Button7.TabIndex = 4
        Me.Button7.Text = "配置"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(13, 14)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(32, 19)
        Me.TextBox9.TabIndex = 0
        Me.TextBox9.Text = "1100"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(64, 39)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(40, 20)
        Me.Button8.TabIndex = 5
        Me.Button8.Text = "実行"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(51, 14)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(32, 19)
        Me.TextBox10.TabIndex = 3
        Me.TextBox10.Text = "20"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(111, 39)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(40, 20)
        Me.Button9.TabIndex = 6
        Me.Button9.Text = "消去"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(89, 14)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(32, 19)
        Me.TextBox11.TabIndex = 1
        Me.TextBox11.Text = "250"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(127, 14)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(32, 19)
        Me.TextBox12.TabIndex = 2
        Me.TextBox12.Text = "450"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.PaleTurquoise
        Me.GroupBox4.Controls.Add(Me.TextBox12)
        Me.GroupBox4.Controls.Add(Me.Button9)
        Me.GroupBox4.Controls.Add(Me.TextBox10)
        Me.GroupBox4.Controls.Add(Me.Button8)
        Me.GroupBox4.Controls.Add(Me.TextBox9)
        Me.GroupBox4.Controls.Add(Me.TextBox11)
        Me.GroupBox4.Controls.Add(Me.Button7)
        Me.GroupBox4.Location = New System.Drawing.Point(1377, 175)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(167, 69)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "年間集計画像設定"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(6, 18)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(117, 22)
        Me.Button13.TabIndex = 5
        Me.Button13.Text = "クリップボード画像保存"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(59, 46)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(105, 19)
        Me.TextBox17.TabIndex = 6
        Me.TextBox17.Text = "image01.jpeg"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "保存名"
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(6, 83)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(131, 22)
        Me.Button14.TabIndex = 8
        Me.Button14.Text = "保存FileToクリップボード"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 114)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 12)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "File名"
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(59, 111)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(105, 19)
        Me.TextBox18.TabIndex = 9
        Me.TextBox18.Text = "image01.jpeg"
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(23, 10)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(81, 25)
        Me.Button15.TabIndex = 11
        Me.Button15.Text = "画面コピー"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Plum
        Me.GroupBox5.Controls.Add(Me.Button13)
        Me.GroupBox5.Controls.Add(Me.TextBox17)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.TextBox18)
        Me.GroupBox5.Controls.Add(Me.Button14)
        Me.GroupBox5.Location = New System.Drawing.Point(1376, 336)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(168, 138)
        Me.GroupBox5.TabIndex = 12
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "クリップボード作業"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.LightCyan
        Me.GroupBox6.Controls.Add(Me.Button18)
        Me.GroupBox6.Controls.Add(Me.Button17)
        Me.GroupBox6.Controls.Add(Me.Button16)
        Me.GroupBox6.Controls.Add(Me.TextBox23)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.TextBox22)
        Me.GroupBox6.Controls.Add(Me.TextBox21)
        Me.GroupBox6.Controls.Add(Me.TextBox20)
        Me.GroupBox6.Controls.Add(Me.TextBox19)
        Me.GroupBox6.Location = New System.Drawing.Point(1377, 487)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(168, 103)
        Me.GroupBox6.TabIndex = 13
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "ファイル呼込貼付作業1"
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(109, 74)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(40, 20)
        Me.Button18.TabIndex = 15
        Me.Button18.Text = "消去"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(63, 74)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(40, 20)
        Me.Button17.TabIndex = 14
        Me.Button17.Text = "実行"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(17, 74)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(40, 20)
        Me.Button16.TabIndex = 13
        Me.Button16.Text = "配置"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(55, 49)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(105, 19)
        Me.TextBox23.TabIndex = 12
        Me.TextBox23.Text = "image01.jpeg"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 12)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "File名"
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(126, 21)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(32, 19)
        Me.TextBox22.TabIndex = 7
        Me.TextBox22.Text = "20"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(88, 21)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(32, 19)
        Me.TextBox21.TabIndex = 6
        Me.TextBox21.Text = "200"
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(50, 21)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(32, 19)
        Me.TextBox20.TabIndex = 5
        Me.TextBox20.Text = "0"
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(12, 21)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(32, 19)
        Me.TextBox19.TabIndex = 4
        Me.TextBox19.Text = "0"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.LightCyan
        Me.GroupBox7.Controls.Add(Me.Button21)
        Me.GroupBox7.Controls.Add(Me.Button20)
        Me.GroupBox7.Controls.Add(Me.Button19)
        Me.GroupBox7.Controls.Add(Me.TextBox28)
        Me.GroupBox7.Controls.Add(Me.Label4)
        Me.GroupBox7.Controls.Add(Me.TextBox27)
        Me.GroupBox7.Controls.Add(Me.TextBox26)
        Me.GroupBox7.Controls.Add(Me.TextBox25)
        Me.GroupBox7.Controls.Add(Me.TextBox24)
        Me.GroupBox7.Location = New System.Drawing.Point(1379, 598)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(164, 97)
        Me.GroupBox7.TabIndex = 14
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "ファイル呼込貼付作業2"
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(109, 68)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(40, 20)
        Me.Button21.TabIndex = 17
        Me.Button21.Text = "消去"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(62, 68)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(40, 20)
        Me.Button20.TabIndex = 16
        Me.Button20.Text = "実行"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(16, 68)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(40, 20)
        Me.Button19.TabIndex = 15
        Me.Button19.Text = "配置"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(54, 43)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(105, 19)
        Me.TextBox28.TabIndex = 14
        Me.TextBox28.Text = "image03.jpeg"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 12)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "File名"
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(124, 18)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(32, 19)
        Me.TextBox27.TabIndex = 8
        Me.TextBox27.Text = "100"
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(86, 18)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(32, 19)
        Me.TextBox26.TabIndex = 7
        Me.TextBox26.Text = "250"
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(48, 18)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(32, 19)
        Me.TextBox25.TabIndex = 6
        Me.TextBox25.Text = "820"
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(11, 19)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(32, 19)
        Me.TextBox24.TabIndex = 5
        Me.TextBox24.Text = "1100"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.LightCyan
        Me.GroupBox8.Controls.Add(Me.Button24)
        Me.GroupBox8.Controls.Add(Me.Button23)
        Me.GroupBox8.Controls.Add(Me.Button22)
        Me.GroupBox8.Controls.Add(Me.TextBox37)
        Me.GroupBox8.Controls.Add(Me.Label5)
        Me.GroupBox8.Controls.Add(Me.TextBox32)
        Me.GroupBox8.Controls.Add(Me.TextBox31)
        Me.GroupBox8.Controls.Add(Me.TextBox30)
        Me.GroupBox8.Controls.Add(Me.TextBox29)
        Me.GroupBox8.Location = New System.Drawing.Point(1379, 707)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(166, 97)
        Me.GroupBox8.TabIndex = 15
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "ファイル呼込貼付作業3"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.LightCyan
        Me.GroupBox9.Controls.Add(Me.Button27)
        Me.GroupBox9.Controls.Add(Me.Button26)
        Me.GroupBox9.Controls.Add(Me.Button25)
        Me.GroupBox9.Controls.Add(Me.TextBox38)
        Me.GroupBox9.Controls.Add(Me.Label6)
        Me.GroupBox9.Controls.Add(Me.TextBox36)
        Me.GroupBox9.Controls.Add(Me.TextBox35)
        Me.GroupBox9.Controls.Add(Me.TextBox34)
        Me.GroupBox9.Controls.Add(Me.TextBox33)
        Me.GroupBox9.Location = New System.Drawing.Point(1379, 810)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(166, 103)
        Me.GroupBox9.TabIndex = 16
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "ファイル呼込貼付作業4"
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(11, 18)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(32, 19)
        Me.TextBox29.TabIndex = 6
        Me.TextBox29.Text = "1100"
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(47, 18)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(32, 19)
        Me.TextBox30.TabIndex = 7
        Me.TextBox30.Text = "0"
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(84, 18)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(32, 19)
        Me.TextBox31.TabIndex = 8
        Me.TextBox31.Text = "200"
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(122, 18)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(32, 19)
        Me.TextBox32.TabIndex = 9
        Me.TextBox32.Text = "20"
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(10, 18)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(32, 19)
        Me.TextBox33.TabIndex = 6
        Me.TextBox33.Text = "1100"
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(46, 18)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(32, 19)
        Me.TextBox34.TabIndex = 7
        Me.TextBox34.Text = "470"
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(81, 18)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(32, 19)
        Me.TextBox35.TabIndex = 8
        Me.TextBox35.Text = "200"
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(119, 18)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(32, 19)
        Me.TextBox36.TabIndex = 9
        Me.TextBox36.Text = "20"
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(53, 43)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(105, 19)
        Me.TextBox37.TabIndex = 16
        Me.TextBox37.Text = "image02.jpeg"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 12)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "File名"
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(49, 45)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(105, 19)
        Me.TextBox38.TabIndex = 16
        Me.TextBox38.Text = "image02.jpeg"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 12)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "File名"
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(15, 68)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(40, 20)
        Me.Button22.TabIndex = 17
        Me.Button22.Text = "配置"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(60, 68)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(40, 20)
        Me.Button23.TabIndex = 18
        Me.Button23.Text = "実行"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(105, 68)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(40, 20)
        Me.Button24.TabIndex = 19
        Me.Button24.Text = "消去"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(8, 70)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(40, 20)
        Me.Button25.TabIndex = 18
        Me.Button25.Text = "配置"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(57, 70)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(40, 20)
        Me.Button26.TabIndex = 19
        Me.Button26.Text = "実行"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(102, 70)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(40, 20)
        Me.Button27.TabIndex = 20
        Me.Button27.Text = "消去"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(1144, 9)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(87, 25)
        Me.Button28.TabIndex = 17
        Me.Button28.Text = "印刷実行"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Form31
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1552, 999)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "Form31"
        Me.Text = "Form31"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Button7 As Button
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents Button8 As Button
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents Button9 As Button
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents TextBox14 As TextBox
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents Button13 As Button
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Button14 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox18 As TextBox
    Friend WithEvents Button15 As Button
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents Button18 As Button
    Friend WithEvents Button17 As Button
    Friend WithEvents Button16 As Button
    Friend WithEvents TextBox23 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBox22 As TextBox
    Friend WithEvents TextBox21 As TextBox
    Friend WithEvents TextBox20 As TextBox
    Friend WithEvents TextBox19 As TextBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents TextBox27 As TextBox
    Friend WithEvents TextBox26 As TextBox
    Friend WithEvents TextBox25 As TextBox
    Friend WithEvents TextBox24 As TextBox
    Friend WithEvents Button21 As Button
    Friend WithEvents Button20 As Button
    Friend WithEvents Button19 As Button
    Friend WithEvents TextBox28 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents Button22 As Button
    Friend WithEvents TextBox37 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TextBox32 As TextBox
    Friend WithEvents TextBox31 As TextBox
    Friend WithEvents TextBox30 As TextBox
    Friend WithEvents TextBox29 As TextBox
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents TextBox38 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TextBox36 As TextBox
    Friend WithEvents TextBox35 As TextBox
    Friend WithEvents TextBox34 As TextBox
    Friend WithEvents TextBox33 As TextBox
    Friend WithEvents Button24 As Button
    Friend WithEvents Button23 As Button
    Friend WithEvents Button27 As Button
    Friend WithEvents Button26 As Button
    Friend WithEvents Button25 As Button
    Friend WithEvents Button28 As Button
End Class
