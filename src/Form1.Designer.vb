' The window's controls, their layout and the joining of every handler to its control and event.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button65 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button46 As System.Windows.Forms.Button
    Friend WithEvents Button58 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb22 As System.Windows.Forms.RadioButton
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb20 As System.Windows.Forms.RadioButton
    Friend WithEvents rb21 As System.Windows.Forms.RadioButton
    Friend WithEvents rb15 As System.Windows.Forms.RadioButton
    Friend WithEvents rb16 As System.Windows.Forms.RadioButton
    Friend WithEvents rb13 As System.Windows.Forms.RadioButton
    Friend WithEvents rb14 As System.Windows.Forms.RadioButton
    Friend WithEvents rb17 As System.Windows.Forms.RadioButton
    Friend WithEvents rb18 As System.Windows.Forms.RadioButton
    Friend WithEvents rb19 As System.Windows.Forms.RadioButton
    Friend WithEvents Button68 As System.Windows.Forms.Button
    Friend WithEvents Button69 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents Button122 As System.Windows.Forms.Button
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents Button42 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents Button129 As System.Windows.Forms.Button
    Friend WithEvents Button49 As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Button66 As System.Windows.Forms.Button
    Friend WithEvents Button61 As System.Windows.Forms.Button
    Friend WithEvents Button62 As System.Windows.Forms.Button
    Friend WithEvents Button52 As System.Windows.Forms.Button
    Friend WithEvents Button53 As System.Windows.Forms.Button
    Friend WithEvents Button60 As System.Windows.Forms.Button
    Friend WithEvents Button50 As System.Windows.Forms.Button
    Friend WithEvents Button54 As System.Windows.Forms.Button
    Friend WithEvents Button55 As System.Windows.Forms.Button
    Friend WithEvents Button56 As System.Windows.Forms.Button
    Friend WithEvents Button57 As System.Windows.Forms.Button
    Friend WithEvents Button59 As System.Windows.Forms.Button
    Friend WithEvents Button63 As System.Windows.Forms.Button
    Friend WithEvents Button64 As System.Windows.Forms.Button
    Friend WithEvents Button87 As System.Windows.Forms.Button
    Friend WithEvents Button118 As System.Windows.Forms.Button
    Friend WithEvents Button123 As System.Windows.Forms.Button
    Friend WithEvents Button72 As System.Windows.Forms.Button
    Friend WithEvents Button88 As System.Windows.Forms.Button
    Friend WithEvents Button73 As System.Windows.Forms.Button
    Friend WithEvents Button74 As System.Windows.Forms.Button
    Friend WithEvents Button78 As System.Windows.Forms.Button
    Friend WithEvents Button82 As System.Windows.Forms.Button
    Friend WithEvents Button81 As System.Windows.Forms.Button
    Friend WithEvents Button80 As System.Windows.Forms.Button
    Friend WithEvents Button79 As System.Windows.Forms.Button
    Friend WithEvents Button75 As System.Windows.Forms.Button
    Friend WithEvents Button77 As System.Windows.Forms.Button
    Friend WithEvents Button113 As System.Windows.Forms.Button
    Friend WithEvents Button114 As System.Windows.Forms.Button
    Friend WithEvents Button76 As System.Windows.Forms.Button
    Friend WithEvents Button111 As System.Windows.Forms.Button
    Friend WithEvents Button115 As System.Windows.Forms.Button
    Friend WithEvents Button83 As System.Windows.Forms.Button
    Friend WithEvents Button112 As System.Windows.Forms.Button
    Friend WithEvents Button90 As System.Windows.Forms.Button
    Friend WithEvents Button84 As System.Windows.Forms.Button
    Friend WithEvents Button85 As System.Windows.Forms.Button
    Friend WithEvents Button89 As System.Windows.Forms.Button
    Friend WithEvents Button102 As System.Windows.Forms.Button
    Friend WithEvents Button96 As System.Windows.Forms.Button
    Friend WithEvents Button97 As System.Windows.Forms.Button
    Friend WithEvents Button98 As System.Windows.Forms.Button
    Friend WithEvents Button99 As System.Windows.Forms.Button
    Friend WithEvents Button100 As System.Windows.Forms.Button
    Friend WithEvents Button103 As System.Windows.Forms.Button
    Friend WithEvents Button104 As System.Windows.Forms.Button
    Friend WithEvents Button110 As System.Windows.Forms.Button
    Friend WithEvents Button109 As System.Windows.Forms.Button
    Friend WithEvents Button108 As System.Windows.Forms.Button
    Friend WithEvents Button107 As System.Windows.Forms.Button
    Friend WithEvents Button106 As System.Windows.Forms.Button
    Friend WithEvents Button120 As System.Windows.Forms.Button
    Friend WithEvents Button51 As System.Windows.Forms.Button
    Friend WithEvents Button125 As System.Windows.Forms.Button
    Friend WithEvents Button126 As System.Windows.Forms.Button
    Friend WithEvents Button127 As System.Windows.Forms.Button
    Friend WithEvents Button128 As System.Windows.Forms.Button
    Friend WithEvents Button130 As System.Windows.Forms.Button
    Friend WithEvents Button131 As System.Windows.Forms.Button
    Friend WithEvents Button132 As System.Windows.Forms.Button
    Friend WithEvents Button45 As System.Windows.Forms.Button
    Friend WithEvents Button400 As System.Windows.Forms.Button
    Friend WithEvents Button401 As System.Windows.Forms.Button
    Friend WithEvents Button402 As System.Windows.Forms.Button
    Friend WithEvents Button403 As System.Windows.Forms.Button
    Friend WithEvents Button404 As System.Windows.Forms.Button
    Friend WithEvents Button405 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button47 As System.Windows.Forms.Button
    Friend WithEvents Button48 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button105 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button65 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Button58 = New System.Windows.Forms.Button()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.rb22 = New System.Windows.Forms.RadioButton()
        Me.rb4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb20 = New System.Windows.Forms.RadioButton()
        Me.rb21 = New System.Windows.Forms.RadioButton()
        Me.rb15 = New System.Windows.Forms.RadioButton()
        Me.rb16 = New System.Windows.Forms.RadioButton()
        Me.rb13 = New System.Windows.Forms.RadioButton()
        Me.rb14 = New System.Windows.Forms.RadioButton()
        Me.rb17 = New System.Windows.Forms.RadioButton()
        Me.rb18 = New System.Windows.Forms.RadioButton()
        Me.rb19 = New System.Windows.Forms.RadioButton()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.Button67 = New System.Windows.Forms.Button()
        Me.Button68 = New System.Windows.Forms.Button()
        Me.Button69 = New System.Windows.Forms.Button()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.Button121 = New System.Windows.Forms.Button()
        Me.Button122 = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button101 = New System.Windows.Forms.Button()
        Me.Button129 = New System.Windows.Forms.Button()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Button66 = New System.Windows.Forms.Button()
        Me.Button61 = New System.Windows.Forms.Button()
        Me.Button62 = New System.Windows.Forms.Button()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.Button60 = New System.Windows.Forms.Button()
        Me.Button50 = New System.Windows.Forms.Button()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.Button55 = New System.Windows.Forms.Button()
        Me.Button56 = New System.Windows.Forms.Button()
        Me.Button57 = New System.Windows.Forms.Button()
        Me.Button59 = New System.Windows.Forms.Button()
        Me.Button63 = New System.Windows.Forms.Button()
        Me.Button64 = New System.Windows.Forms.Button()
        Me.Button87 = New System.Windows.Forms.Button()
        Me.Button118 = New System.Windows.Forms.Button()
        Me.Button123 = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button72 = New System.Windows.Forms.Button()
        Me.Button88 = New System.Windows.Forms.Button()
        Me.Button73 = New System.Windows.Forms.Button()
        Me.Button74 = New System.Windows.Forms.Button()
        Me.Button78 = New System.Windows.Forms.Button()
        Me.Button82 = New System.Windows.Forms.Button()
        Me.Button81 = New System.Windows.Forms.Button()
        Me.Button80 = New System.Windows.Forms.Button()
        Me.Button79 = New System.Windows.Forms.Button()
        Me.Button75 = New System.Windows.Forms.Button()
        Me.Button77 = New System.Windows.Forms.Button()
        Me.Button113 = New System.Windows.Forms.Button()
        Me.Button114 = New System.Windows.Forms.Button()
        Me.Button76 = New System.Windows.Forms.Button()
        Me.Button111 = New System.Windows.Forms.Button()
        Me.Button115 = New System.Windows.Forms.Button()
        Me.Button83 = New System.Windows.Forms.Button()
        Me.Button112 = New System.Windows.Forms.Button()
        Me.Button90 = New System.Windows.Forms.Button()
        Me.Button84 = New System.Windows.Forms.Button()
        Me.Button85 = New System.Windows.Forms.Button()
        Me.Button89 = New System.Windows.Forms.Button()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Button102 = New System.Windows.Forms.Button()
        Me.Button96 = New System.Windows.Forms.Button()
        Me.Button97 = New System.Windows.Forms.Button()
        Me.Button98 = New System.Windows.Forms.Button()
        Me.Button99 = New System.Windows.Forms.Button()
        Me.Button100 = New System.Windows.Forms.Button()
        Me.Button103 = New System.Windows.Forms.Button()
        Me.Button104 = New System.Windows.Forms.Button()
        Me.Button110 = New System.Windows.Forms.Button()
        Me.Button109 = New System.Windows.Forms.Button()
        Me.Button108 = New System.Windows.Forms.Button()
        Me.Button107 = New System.Windows.Forms.Button()
        Me.Button106 = New System.Windows.Forms.Button()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Button120 = New System.Windows.Forms.Button()
        Me.Button51 = New System.Windows.Forms.Button()
        Me.Button125 = New System.Windows.Forms.Button()
        Me.Button126 = New System.Windows.Forms.Button()
        Me.Button127 = New System.Windows.Forms.Button()
        Me.Button128 = New System.Windows.Forms.Button()
        Me.Button130 = New System.Windows.Forms.Button()
        Me.Button131 = New System.Windows.Forms.Button()
        Me.Button132 = New System.Windows.Forms.Button()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.Button400 = New System.Windows.Forms.Button()
        Me.Button401 = New System.Windows.Forms.Button()
        Me.Button402 = New System.Windows.Forms.Button()
        Me.Button403 = New System.Windows.Forms.Button()
        Me.Button404 = New System.Windows.Forms.Button()
        Me.Button405 = New System.Windows.Forms.Button()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button105 = New System.Windows.Forms.Button()
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me.midRBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.SuspendLayout()
        Me.Panel1.Location = New System.Drawing.Point(50, 4)
        Me.Panel1.Size = New System.Drawing.Size(90, 28)
        Me.Panel1.Name = "Panel1"
        Me.Controls.Add(Me.Panel1)
        Me.RadioButton1.Location = New System.Drawing.Point(2, 3)
        Me.RadioButton1.Size = New System.Drawing.Size(40, 22)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Text = "诗"
        Me.RadioButton1.Checked = True
        Me.Panel1.Controls.Add(Me.RadioButton1)
        Me.RadioButton2.Location = New System.Drawing.Point(46, 3)
        Me.RadioButton2.Size = New System.Drawing.Size(40, 22)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Text = "词"
        Me.Panel1.Controls.Add(Me.RadioButton2)
        Me.ComboBox1.Location = New System.Drawing.Point(150, 6)
        Me.ComboBox1.Size = New System.Drawing.Size(250, 24)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Controls.Add(Me.ComboBox1)
        Me.RichTextBox2.Location = New System.Drawing.Point(50, 36)
        Me.RichTextBox2.Size = New System.Drawing.Size(546, 176)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.Controls.Add(Me.RichTextBox2)
        Me.TextBox1.Location = New System.Drawing.Point(50, 218)
        Me.TextBox1.Size = New System.Drawing.Size(546, 326)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Multiline = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Controls.Add(Me.TextBox1)
        Me.Button17.Location = New System.Drawing.Point(50, 552)
        Me.Button17.Size = New System.Drawing.Size(88, 28)
        Me.Button17.Name = "Button17"
        Me.Button17.Text = "反生格律"
        Me.Controls.Add(Me.Button17)
        Me.Button16.Location = New System.Drawing.Point(142, 552)
        Me.Button16.Size = New System.Drawing.Size(88, 28)
        Me.Button16.Name = "Button16"
        Me.Button16.Text = "颠倒平仄"
        Me.Controls.Add(Me.Button16)
        Me.Button65.Location = New System.Drawing.Point(234, 552)
        Me.Button65.Size = New System.Drawing.Size(88, 28)
        Me.Button65.Name = "Button65"
        Me.Button65.Text = "应联"
        Me.Controls.Add(Me.Button65)
        Me.Button10.Location = New System.Drawing.Point(326, 552)
        Me.Button10.Size = New System.Drawing.Size(88, 28)
        Me.Button10.Name = "Button10"
        Me.Button10.Text = "清空"
        Me.Controls.Add(Me.Button10)
        Me.Button40.Location = New System.Drawing.Point(418, 552)
        Me.Button40.Size = New System.Drawing.Size(88, 28)
        Me.Button40.Name = "Button40"
        Me.Button40.Text = "保存"
        Me.Controls.Add(Me.Button40)
        Me.Button8.Location = New System.Drawing.Point(50, 588)
        Me.Button8.Size = New System.Drawing.Size(88, 28)
        Me.Button8.Name = "Button8"
        Me.Button8.Text = "词语成语"
        Me.Controls.Add(Me.Button8)
        Me.Button12.Location = New System.Drawing.Point(142, 588)
        Me.Button12.Size = New System.Drawing.Size(88, 28)
        Me.Button12.Name = "Button12"
        Me.Button12.Text = "对仗字词"
        Me.Controls.Add(Me.Button12)
        Me.Button20.Location = New System.Drawing.Point(234, 588)
        Me.Button20.Size = New System.Drawing.Size(88, 28)
        Me.Button20.Name = "Button20"
        Me.Button20.Text = "本行例句"
        Me.Controls.Add(Me.Button20)
        Me.Button36.Location = New System.Drawing.Point(326, 588)
        Me.Button36.Size = New System.Drawing.Size(88, 28)
        Me.Button36.Name = "Button36"
        Me.Button36.Text = "韵·词性·知识"
        Me.Controls.Add(Me.Button36)
        Me.Button46.Location = New System.Drawing.Point(418, 588)
        Me.Button46.Size = New System.Drawing.Size(88, 28)
        Me.Button46.Name = "Button46"
        Me.Button46.Text = "绝句生成"
        Me.Controls.Add(Me.Button46)
        Me.Button58.Location = New System.Drawing.Point(510, 588)
        Me.Button58.Size = New System.Drawing.Size(88, 28)
        Me.Button58.Name = "Button58"
        Me.Button58.Text = "联句例"
        Me.Controls.Add(Me.Button58)
        Me.GroupBox17.Location = New System.Drawing.Point(982, 600)
        Me.GroupBox17.Size = New System.Drawing.Size(220, 80)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Text = "欢迎使用"
        Me.Controls.Add(Me.GroupBox17)
        Me.Label35.Location = New System.Drawing.Point(20, 30)
        Me.Label35.Size = New System.Drawing.Size(180, 30)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "30"
        Me.Label35.Font = New System.Drawing.Font(Me.Font.FontFamily, 14.0!)
        Me.GroupBox17.Controls.Add(Me.Label35)
        Me.GroupBox2.Location = New System.Drawing.Point(602, 0)
        Me.GroupBox2.Size = New System.Drawing.Size(620, 740)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Text = ""
        Me.GroupBox2.Visible = False
        Me.Controls.Add(Me.GroupBox2)
        Me.GroupBox10.Location = New System.Drawing.Point(602, 0)
        Me.GroupBox10.Size = New System.Drawing.Size(620, 740)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Text = ""
        Me.GroupBox10.Visible = False
        Me.Controls.Add(Me.GroupBox10)
        Me.GroupBox4.Location = New System.Drawing.Point(602, 0)
        Me.GroupBox4.Size = New System.Drawing.Size(620, 740)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Text = ""
        Me.GroupBox4.Visible = False
        Me.Controls.Add(Me.GroupBox4)
        Me.Button24.Location = New System.Drawing.Point(10, 20)
        Me.Button24.Size = New System.Drawing.Size(80, 28)
        Me.Button24.Name = "Button24"
        Me.Button24.Text = "关闭"
        Me.GroupBox4.Controls.Add(Me.Button24)
        Me.GroupBox3.Location = New System.Drawing.Point(602, 0)
        Me.GroupBox3.Size = New System.Drawing.Size(620, 740)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Text = "词语成语"
        Me.GroupBox3.Visible = False
        Me.Controls.Add(Me.GroupBox3)
        Me.TextBox7.Location = New System.Drawing.Point(10, 22)
        Me.TextBox7.Size = New System.Drawing.Size(50, 26)
        Me.TextBox7.Name = "TextBox7"
        Me.GroupBox3.Controls.Add(Me.TextBox7)
        Me.Label8.Location = New System.Drawing.Point(70, 26)
        Me.Label8.Size = New System.Drawing.Size(70, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "含此字"
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.Label10.Location = New System.Drawing.Point(150, 26)
        Me.Label10.Size = New System.Drawing.Size(80, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "以此字结尾"
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.Label1.Location = New System.Drawing.Point(240, 26)
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "以此字开头"
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.ComboBox2.Location = New System.Drawing.Point(330, 22)
        Me.ComboBox2.Size = New System.Drawing.Size(60, 24)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GroupBox3.Controls.Add(Me.ComboBox2)
        Me.TextBox3.Location = New System.Drawing.Point(10, 54)
        Me.TextBox3.Size = New System.Drawing.Size(390, 410)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Multiline = True
        Me.TextBox3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GroupBox3.Controls.Add(Me.TextBox3)
        Me.rb1.Location = New System.Drawing.Point(410, 54)
        Me.rb1.Size = New System.Drawing.Size(190, 24)
        Me.rb1.Name = "rb1"
        Me.rb1.Text = "叠字"
        Me.GroupBox3.Controls.Add(Me.rb1)
        Me.rb22.Location = New System.Drawing.Point(410, 81)
        Me.rb22.Size = New System.Drawing.Size(190, 24)
        Me.rb22.Name = "rb22"
        Me.rb22.Text = "双声"
        Me.GroupBox3.Controls.Add(Me.rb22)
        Me.rb4.Location = New System.Drawing.Point(410, 108)
        Me.rb4.Size = New System.Drawing.Size(190, 24)
        Me.rb4.Name = "rb4"
        Me.rb4.Text = "叠韵"
        Me.GroupBox3.Controls.Add(Me.rb4)
        Me.RadioButton12.Location = New System.Drawing.Point(410, 135)
        Me.RadioButton12.Size = New System.Drawing.Size(190, 24)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Text = "反义词"
        Me.GroupBox3.Controls.Add(Me.RadioButton12)
        Me.RadioButton11.Location = New System.Drawing.Point(410, 162)
        Me.RadioButton11.Size = New System.Drawing.Size(190, 24)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Text = "近义词"
        Me.GroupBox3.Controls.Add(Me.RadioButton11)
        Me.rb2.Location = New System.Drawing.Point(410, 189)
        Me.rb2.Size = New System.Drawing.Size(190, 24)
        Me.rb2.Name = "rb2"
        Me.rb2.Text = "AAB"
        Me.GroupBox3.Controls.Add(Me.rb2)
        Me.rb20.Location = New System.Drawing.Point(410, 216)
        Me.rb20.Size = New System.Drawing.Size(190, 24)
        Me.rb20.Name = "rb20"
        Me.rb20.Text = "ABB"
        Me.GroupBox3.Controls.Add(Me.rb20)
        Me.rb21.Location = New System.Drawing.Point(410, 243)
        Me.rb21.Size = New System.Drawing.Size(190, 24)
        Me.rb21.Name = "rb21"
        Me.rb21.Text = "ABA"
        Me.GroupBox3.Controls.Add(Me.rb21)
        Me.rb15.Location = New System.Drawing.Point(410, 270)
        Me.rb15.Size = New System.Drawing.Size(190, 24)
        Me.rb15.Name = "rb15"
        Me.rb15.Text = "AABB"
        Me.GroupBox3.Controls.Add(Me.rb15)
        Me.rb16.Location = New System.Drawing.Point(410, 297)
        Me.rb16.Size = New System.Drawing.Size(190, 24)
        Me.rb16.Name = "rb16"
        Me.rb16.Text = "AABC"
        Me.GroupBox3.Controls.Add(Me.rb16)
        Me.rb13.Location = New System.Drawing.Point(410, 324)
        Me.rb13.Size = New System.Drawing.Size(190, 24)
        Me.rb13.Name = "rb13"
        Me.rb13.Text = "ABBC"
        Me.GroupBox3.Controls.Add(Me.rb13)
        Me.rb14.Location = New System.Drawing.Point(410, 351)
        Me.rb14.Size = New System.Drawing.Size(190, 24)
        Me.rb14.Name = "rb14"
        Me.rb14.Text = "ABCB"
        Me.GroupBox3.Controls.Add(Me.rb14)
        Me.rb17.Location = New System.Drawing.Point(410, 378)
        Me.rb17.Size = New System.Drawing.Size(190, 24)
        Me.rb17.Name = "rb17"
        Me.rb17.Text = "ABCC"
        Me.GroupBox3.Controls.Add(Me.rb17)
        Me.rb18.Location = New System.Drawing.Point(410, 405)
        Me.rb18.Size = New System.Drawing.Size(190, 24)
        Me.rb18.Name = "rb18"
        Me.rb18.Text = "ABAC"
        Me.GroupBox3.Controls.Add(Me.rb18)
        Me.rb19.Location = New System.Drawing.Point(410, 432)
        Me.rb19.Size = New System.Drawing.Size(190, 24)
        Me.rb19.Name = "rb19"
        Me.rb19.Text = "ABCA"
        Me.GroupBox3.Controls.Add(Me.rb19)
        Me.TextBox32.Location = New System.Drawing.Point(10, 476)
        Me.TextBox32.Size = New System.Drawing.Size(90, 26)
        Me.TextBox32.Name = "TextBox32"
        Me.GroupBox3.Controls.Add(Me.TextBox32)
        Me.Button67.Location = New System.Drawing.Point(106, 474)
        Me.Button67.Size = New System.Drawing.Size(150, 28)
        Me.Button67.Name = "Button67"
        Me.Button67.Text = "成语接龙"
        Me.GroupBox3.Controls.Add(Me.Button67)
        Me.Button68.Location = New System.Drawing.Point(262, 474)
        Me.Button68.Size = New System.Drawing.Size(80, 28)
        Me.Button68.Name = "Button68"
        Me.Button68.Text = "随机开局"
        Me.GroupBox3.Controls.Add(Me.Button68)
        Me.Button69.Location = New System.Drawing.Point(348, 474)
        Me.Button69.Size = New System.Drawing.Size(80, 28)
        Me.Button69.Name = "Button69"
        Me.Button69.Text = "电脑接"
        Me.GroupBox3.Controls.Add(Me.Button69)
        Me.TextBox34.Location = New System.Drawing.Point(10, 508)
        Me.TextBox34.Size = New System.Drawing.Size(390, 220)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Multiline = True
        Me.TextBox34.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GroupBox3.Controls.Add(Me.TextBox34)
        Me.TextBox35.Location = New System.Drawing.Point(410, 508)
        Me.TextBox35.Size = New System.Drawing.Size(200, 220)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Multiline = True
        Me.TextBox35.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GroupBox3.Controls.Add(Me.TextBox35)
        Me.GroupBox8.Location = New System.Drawing.Point(602, 0)
        Me.GroupBox8.Size = New System.Drawing.Size(620, 740)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Text = "本行例句"
        Me.GroupBox8.Visible = False
        Me.Controls.Add(Me.GroupBox8)
        Me.TextBox10.Location = New System.Drawing.Point(10, 22)
        Me.TextBox10.Size = New System.Drawing.Size(250, 26)
        Me.TextBox10.Name = "TextBox10"
        Me.GroupBox8.Controls.Add(Me.TextBox10)
        Me.TextBox15.Location = New System.Drawing.Point(270, 22)
        Me.TextBox15.Size = New System.Drawing.Size(200, 26)
        Me.TextBox15.Name = "TextBox15"
        Me.GroupBox8.Controls.Add(Me.TextBox15)
        Me.TextBox18.Location = New System.Drawing.Point(480, 22)
        Me.TextBox18.Size = New System.Drawing.Size(120, 26)
        Me.TextBox18.Name = "TextBox18"
        Me.GroupBox8.Controls.Add(Me.TextBox18)
        Me.TextBox12.Location = New System.Drawing.Point(10, 54)
        Me.TextBox12.Size = New System.Drawing.Size(40, 26)
        Me.TextBox12.Name = "TextBox12"
        Me.GroupBox8.Controls.Add(Me.TextBox12)
        Me.Label19.Location = New System.Drawing.Point(60, 58)
        Me.Label19.Size = New System.Drawing.Size(200, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "韵部："
        Me.GroupBox8.Controls.Add(Me.Label19)
        Me.CheckBox1.Location = New System.Drawing.Point(270, 54)
        Me.CheckBox1.Size = New System.Drawing.Size(120, 24)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "限本韵"
        Me.GroupBox8.Controls.Add(Me.CheckBox1)
        Me.TextBox13.Location = New System.Drawing.Point(10, 86)
        Me.TextBox13.Size = New System.Drawing.Size(40, 26)
        Me.TextBox13.Name = "TextBox13"
        Me.GroupBox8.Controls.Add(Me.TextBox13)
        Me.Label23.Location = New System.Drawing.Point(60, 90)
        Me.Label23.Size = New System.Drawing.Size(330, 20)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = ""
        Me.GroupBox8.Controls.Add(Me.Label23)
        Me.CheckBox2.Location = New System.Drawing.Point(400, 86)
        Me.CheckBox2.Size = New System.Drawing.Size(120, 24)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Text = "含此字"
        Me.GroupBox8.Controls.Add(Me.CheckBox2)
        Me.Label22.Location = New System.Drawing.Point(10, 120)
        Me.Label22.Size = New System.Drawing.Size(60, 20)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "按行"
        Me.GroupBox8.Controls.Add(Me.Label22)
        Me.Label18.Location = New System.Drawing.Point(70, 120)
        Me.Label18.Size = New System.Drawing.Size(80, 20)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = ""
        Me.GroupBox8.Controls.Add(Me.Label18)
        Me.Label24.Location = New System.Drawing.Point(150, 120)
        Me.Label24.Size = New System.Drawing.Size(80, 20)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = ""
        Me.GroupBox8.Controls.Add(Me.Label24)
        Me.TextBox14.Location = New System.Drawing.Point(240, 116)
        Me.TextBox14.Size = New System.Drawing.Size(250, 26)
        Me.TextBox14.Name = "TextBox14"
        Me.GroupBox8.Controls.Add(Me.TextBox14)
        Me.Button31.Location = New System.Drawing.Point(500, 114)
        Me.Button31.Size = New System.Drawing.Size(100, 28)
        Me.Button31.Name = "Button31"
        Me.Button31.Text = "按联例句"
        Me.GroupBox8.Controls.Add(Me.Button31)
        Me.TextBox11.Location = New System.Drawing.Point(10, 148)
        Me.TextBox11.Size = New System.Drawing.Size(600, 390)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Multiline = True
        Me.TextBox11.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GroupBox8.Controls.Add(Me.TextBox11)
        Me.Label21.Location = New System.Drawing.Point(10, 546)
        Me.Label21.Size = New System.Drawing.Size(300, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "三字韵尾 (按本行末三字格律)"
        Me.GroupBox8.Controls.Add(Me.Label21)
        Me.Button34.Location = New System.Drawing.Point(10, 570)
        Me.Button34.Size = New System.Drawing.Size(80, 28)
        Me.Button34.Name = "Button34"
        Me.Button34.Text = "三字尾"
        Me.GroupBox8.Controls.Add(Me.Button34)
        Me.TextBox17.Location = New System.Drawing.Point(100, 570)
        Me.TextBox17.Size = New System.Drawing.Size(510, 160)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Multiline = True
        Me.TextBox17.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GroupBox8.Controls.Add(Me.TextBox17)
        Me.GroupBox9.Location = New System.Drawing.Point(602, 0)
        Me.GroupBox9.Size = New System.Drawing.Size(620, 740)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Text = "对仗字词"
        Me.GroupBox9.Visible = False
        Me.Controls.Add(Me.GroupBox9)
        Me.RadioButton4.Location = New System.Drawing.Point(10, 22)
        Me.RadioButton4.Size = New System.Drawing.Size(100, 24)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Text = "字词"
        Me.GroupBox9.Controls.Add(Me.RadioButton4)
        Me.RadioButton8.Location = New System.Drawing.Point(120, 22)
        Me.RadioButton8.Size = New System.Drawing.Size(120, 24)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Text = "对仗助手"
        Me.GroupBox9.Controls.Add(Me.RadioButton8)
        Me.GroupBox14.Location = New System.Drawing.Point(10, 54)
        Me.GroupBox14.Size = New System.Drawing.Size(600, 560)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Text = "对仗助手"
        Me.GroupBox14.Visible = False
        Me.GroupBox9.Controls.Add(Me.GroupBox14)
        Me.TextBox6.Location = New System.Drawing.Point(10, 22)
        Me.TextBox6.Size = New System.Drawing.Size(580, 26)
        Me.TextBox6.Name = "TextBox6"
        Me.GroupBox14.Controls.Add(Me.TextBox6)
        Me.TextBox37.Location = New System.Drawing.Point(10, 54)
        Me.TextBox37.Size = New System.Drawing.Size(580, 26)
        Me.TextBox37.Name = "TextBox37"
        Me.GroupBox14.Controls.Add(Me.TextBox37)
        Me.Label29.Location = New System.Drawing.Point(10, 86)
        Me.Label29.Size = New System.Drawing.Size(580, 20)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = ""
        Me.GroupBox14.Controls.Add(Me.Label29)
        Me.TextBox38.Location = New System.Drawing.Point(10, 112)
        Me.TextBox38.Size = New System.Drawing.Size(280, 430)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Multiline = True
        Me.TextBox38.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GroupBox14.Controls.Add(Me.TextBox38)
        Me.TextBox39.Location = New System.Drawing.Point(300, 112)
        Me.TextBox39.Size = New System.Drawing.Size(290, 120)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Multiline = True
        Me.GroupBox14.Controls.Add(Me.TextBox39)
        Me.Button121.Location = New System.Drawing.Point(300, 240)
        Me.Button121.Size = New System.Drawing.Size(90, 28)
        Me.Button121.Name = "Button121"
        Me.Button121.Text = "重新对"
        Me.GroupBox14.Controls.Add(Me.Button121)
        Me.Button122.Location = New System.Drawing.Point(400, 240)
        Me.Button122.Size = New System.Drawing.Size(90, 28)
        Me.Button122.Name = "Button122"
        Me.Button122.Text = "关闭"
        Me.GroupBox14.Controls.Add(Me.Button122)
        Me.GroupBox7.Location = New System.Drawing.Point(602, 0)
        Me.GroupBox7.Size = New System.Drawing.Size(620, 740)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Text = "联句例"
        Me.GroupBox7.Visible = False
        Me.Controls.Add(Me.GroupBox7)
        Me.TextBox21.Location = New System.Drawing.Point(10, 22)
        Me.TextBox21.Size = New System.Drawing.Size(40, 26)
        Me.TextBox21.Name = "TextBox21"
        Me.GroupBox7.Controls.Add(Me.TextBox21)
        Me.Label26.Location = New System.Drawing.Point(60, 26)
        Me.Label26.Size = New System.Drawing.Size(200, 20)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "韵部："
        Me.GroupBox7.Controls.Add(Me.Label26)
        Me.TextBox20.Location = New System.Drawing.Point(270, 22)
        Me.TextBox20.Size = New System.Drawing.Size(40, 26)
        Me.TextBox20.Name = "TextBox20"
        Me.GroupBox7.Controls.Add(Me.TextBox20)
        Me.CheckBox3.Location = New System.Drawing.Point(320, 22)
        Me.CheckBox3.Size = New System.Drawing.Size(90, 24)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Text = "含此字"
        Me.GroupBox7.Controls.Add(Me.CheckBox3)
        Me.CheckBox4.Location = New System.Drawing.Point(420, 22)
        Me.CheckBox4.Size = New System.Drawing.Size(90, 24)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Text = "押此韵"
        Me.GroupBox7.Controls.Add(Me.CheckBox4)
        Me.Button41.Location = New System.Drawing.Point(10, 54)
        Me.Button41.Size = New System.Drawing.Size(94, 28)
        Me.Button41.Name = "Button41"
        Me.Button41.Text = "五言联"
        Me.GroupBox7.Controls.Add(Me.Button41)
        Me.Button42.Location = New System.Drawing.Point(110, 54)
        Me.Button42.Size = New System.Drawing.Size(94, 28)
        Me.Button42.Name = "Button42"
        Me.Button42.Text = "七言联"
        Me.GroupBox7.Controls.Add(Me.Button42)
        Me.Button32.Location = New System.Drawing.Point(210, 54)
        Me.Button32.Size = New System.Drawing.Size(94, 28)
        Me.Button32.Name = "Button32"
        Me.Button32.Text = "二字对"
        Me.GroupBox7.Controls.Add(Me.Button32)
        Me.Button35.Location = New System.Drawing.Point(310, 54)
        Me.Button35.Size = New System.Drawing.Size(94, 28)
        Me.Button35.Name = "Button35"
        Me.Button35.Text = "三字对"
        Me.GroupBox7.Controls.Add(Me.Button35)
        Me.Button101.Location = New System.Drawing.Point(410, 54)
        Me.Button101.Size = New System.Drawing.Size(94, 28)
        Me.Button101.Name = "Button101"
        Me.Button101.Text = "对字"
        Me.GroupBox7.Controls.Add(Me.Button101)
        Me.Button129.Location = New System.Drawing.Point(510, 54)
        Me.Button129.Size = New System.Drawing.Size(94, 28)
        Me.Button129.Name = "Button129"
        Me.Button129.Text = "声律启蒙"
        Me.GroupBox7.Controls.Add(Me.Button129)
        Me.TextBox22.Location = New System.Drawing.Point(10, 90)
        Me.TextBox22.Size = New System.Drawing.Size(600, 560)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Multiline = True
        Me.TextBox22.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GroupBox7.Controls.Add(Me.TextBox22)
        Me.TextBox36.Location = New System.Drawing.Point(10, 660)
        Me.TextBox36.Size = New System.Drawing.Size(300, 26)
        Me.TextBox36.Name = "TextBox36"
        Me.GroupBox7.Controls.Add(Me.TextBox36)
        Me.GroupBox11.Location = New System.Drawing.Point(602, 0)
        Me.GroupBox11.Size = New System.Drawing.Size(620, 740)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Text = "绝句生成"
        Me.GroupBox11.Visible = False
        Me.Controls.Add(Me.GroupBox11)
        Me.Button49.Location = New System.Drawing.Point(10, 22)
        Me.Button49.Size = New System.Drawing.Size(100, 28)
        Me.Button49.Name = "Button49"
        Me.Button49.Text = "生成绝句"
        Me.GroupBox11.Controls.Add(Me.Button49)
        Me.TextBox27.Location = New System.Drawing.Point(10, 58)
        Me.TextBox27.Size = New System.Drawing.Size(600, 155)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Multiline = True
        Me.GroupBox11.Controls.Add(Me.TextBox27)
        Me.TextBox28.Location = New System.Drawing.Point(10, 223)
        Me.TextBox28.Size = New System.Drawing.Size(600, 155)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Multiline = True
        Me.GroupBox11.Controls.Add(Me.TextBox28)
        Me.TextBox29.Location = New System.Drawing.Point(10, 388)
        Me.TextBox29.Size = New System.Drawing.Size(600, 155)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Multiline = True
        Me.GroupBox11.Controls.Add(Me.TextBox29)
        Me.TextBox30.Location = New System.Drawing.Point(10, 553)
        Me.TextBox30.Size = New System.Drawing.Size(600, 155)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Multiline = True
        Me.GroupBox11.Controls.Add(Me.TextBox30)
        Me.TabControl1.Location = New System.Drawing.Point(602, 7)
        Me.TabControl1.Size = New System.Drawing.Size(620, 733)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Visible = False
        Me.Controls.Add(Me.TabControl1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "韵"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabControl1.TabPages.Add(Me.TabPage1)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "词性"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.TabControl1.TabPages.Add(Me.TabPage2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "分类"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.TabControl1.TabPages.Add(Me.TabPage3)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "五音"
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.TabControl1.TabPages.Add(Me.TabPage4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "知识"
        Me.TabPage5.UseVisualStyleBackColor = True
        Me.TabControl1.TabPages.Add(Me.TabPage5)
        Me.TextBox5.Location = New System.Drawing.Point(10, 10)
        Me.TextBox5.Size = New System.Drawing.Size(50, 26)
        Me.TextBox5.Name = "TextBox5"
        Me.TabPage1.Controls.Add(Me.TextBox5)
        Me.Button9.Location = New System.Drawing.Point(70, 8)
        Me.Button9.Size = New System.Drawing.Size(80, 28)
        Me.Button9.Name = "Button9"
        Me.Button9.Text = "查韵"
        Me.TabPage1.Controls.Add(Me.Button9)
        Me.Label6.Location = New System.Drawing.Point(160, 14)
        Me.Label6.Size = New System.Drawing.Size(100, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = ""
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.ComboBox4.Location = New System.Drawing.Point(300, 10)
        Me.ComboBox4.Size = New System.Drawing.Size(140, 24)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TabPage1.Controls.Add(Me.ComboBox4)
        Me.Label7.Location = New System.Drawing.Point(10, 44)
        Me.Label7.Size = New System.Drawing.Size(590, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = ""
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TextBox4.Location = New System.Drawing.Point(10, 70)
        Me.TextBox4.Size = New System.Drawing.Size(590, 330)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Multiline = True
        Me.TextBox4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TabPage1.Controls.Add(Me.TextBox4)
        Me.TextBox8.Location = New System.Drawing.Point(10, 410)
        Me.TextBox8.Size = New System.Drawing.Size(590, 260)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Multiline = True
        Me.TextBox8.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TabPage1.Controls.Add(Me.TextBox8)
        Me.Label20.Location = New System.Drawing.Point(300, 14)
        Me.Label20.Size = New System.Drawing.Size(10, 10)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = ""
        Me.Label20.Visible = False
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.ComboBox3.Location = New System.Drawing.Point(10, 10)
        Me.ComboBox3.Size = New System.Drawing.Size(160, 24)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TabPage2.Controls.Add(Me.ComboBox3)
        Me.TextBox16.Location = New System.Drawing.Point(180, 10)
        Me.TextBox16.Size = New System.Drawing.Size(60, 26)
        Me.TextBox16.Name = "TextBox16"
        Me.TabPage2.Controls.Add(Me.TextBox16)
        Me.Button66.Location = New System.Drawing.Point(250, 8)
        Me.Button66.Size = New System.Drawing.Size(80, 28)
        Me.Button66.Name = "Button66"
        Me.Button66.Text = "查词"
        Me.TabPage2.Controls.Add(Me.Button66)
        Me.Button61.Location = New System.Drawing.Point(340, 8)
        Me.Button61.Size = New System.Drawing.Size(80, 28)
        Me.Button61.Name = "Button61"
        Me.Button61.Text = "褒义词"
        Me.TabPage2.Controls.Add(Me.Button61)
        Me.Button62.Location = New System.Drawing.Point(430, 8)
        Me.Button62.Size = New System.Drawing.Size(80, 28)
        Me.Button62.Name = "Button62"
        Me.Button62.Text = "贬义词"
        Me.TabPage2.Controls.Add(Me.Button62)
        Me.TextBox19.Location = New System.Drawing.Point(10, 44)
        Me.TextBox19.Size = New System.Drawing.Size(590, 640)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Multiline = True
        Me.TextBox19.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TabPage2.Controls.Add(Me.TextBox19)
        Me.Button52.Location = New System.Drawing.Point(10, 6)
        Me.Button52.Size = New System.Drawing.Size(80, 28)
        Me.Button52.Name = "Button52"
        Me.Button52.Text = "名词类"
        Me.TabPage3.Controls.Add(Me.Button52)
        Me.Button53.Location = New System.Drawing.Point(94, 6)
        Me.Button53.Size = New System.Drawing.Size(80, 28)
        Me.Button53.Name = "Button53"
        Me.Button53.Text = "形容类"
        Me.TabPage3.Controls.Add(Me.Button53)
        Me.Button60.Location = New System.Drawing.Point(178, 6)
        Me.Button60.Size = New System.Drawing.Size(80, 28)
        Me.Button60.Name = "Button60"
        Me.Button60.Text = "动词类"
        Me.TabPage3.Controls.Add(Me.Button60)
        Me.Button50.Location = New System.Drawing.Point(10, 38)
        Me.Button50.Size = New System.Drawing.Size(80, 28)
        Me.Button50.Name = "Button50"
        Me.Button50.Text = "副词"
        Me.TabPage3.Controls.Add(Me.Button50)
        Me.Button54.Location = New System.Drawing.Point(94, 38)
        Me.Button54.Size = New System.Drawing.Size(80, 28)
        Me.Button54.Name = "Button54"
        Me.Button54.Text = "声色"
        Me.TabPage3.Controls.Add(Me.Button54)
        Me.Button55.Location = New System.Drawing.Point(178, 38)
        Me.Button55.Size = New System.Drawing.Size(80, 28)
        Me.Button55.Name = "Button55"
        Me.Button55.Text = "时间"
        Me.TabPage3.Controls.Add(Me.Button55)
        Me.Button56.Location = New System.Drawing.Point(262, 38)
        Me.Button56.Size = New System.Drawing.Size(80, 28)
        Me.Button56.Name = "Button56"
        Me.Button56.Text = "颜色五行"
        Me.TabPage3.Controls.Add(Me.Button56)
        Me.Button57.Location = New System.Drawing.Point(346, 38)
        Me.Button57.Size = New System.Drawing.Size(80, 28)
        Me.Button57.Name = "Button57"
        Me.Button57.Text = "虚字"
        Me.TabPage3.Controls.Add(Me.Button57)
        Me.Button59.Location = New System.Drawing.Point(430, 38)
        Me.Button59.Size = New System.Drawing.Size(80, 28)
        Me.Button59.Name = "Button59"
        Me.Button59.Text = "冠字"
        Me.TabPage3.Controls.Add(Me.Button59)
        Me.Button63.Location = New System.Drawing.Point(514, 38)
        Me.Button63.Size = New System.Drawing.Size(80, 28)
        Me.Button63.Name = "Button63"
        Me.Button63.Text = "褒义字"
        Me.TabPage3.Controls.Add(Me.Button63)
        Me.Button64.Location = New System.Drawing.Point(10, 70)
        Me.Button64.Size = New System.Drawing.Size(80, 28)
        Me.Button64.Name = "Button64"
        Me.Button64.Text = "贬义字"
        Me.TabPage3.Controls.Add(Me.Button64)
        Me.Button87.Location = New System.Drawing.Point(94, 70)
        Me.Button87.Size = New System.Drawing.Size(80, 28)
        Me.Button87.Name = "Button87"
        Me.Button87.Text = "方位"
        Me.TabPage3.Controls.Add(Me.Button87)
        Me.Button118.Location = New System.Drawing.Point(178, 70)
        Me.Button118.Size = New System.Drawing.Size(80, 28)
        Me.Button118.Name = "Button118"
        Me.Button118.Text = "联绵词"
        Me.TabPage3.Controls.Add(Me.Button118)
        Me.Button123.Location = New System.Drawing.Point(262, 70)
        Me.Button123.Size = New System.Drawing.Size(80, 28)
        Me.Button123.Name = "Button123"
        Me.Button123.Text = "事物"
        Me.TabPage3.Controls.Add(Me.Button123)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 104)
        Me.GroupBox5.Size = New System.Drawing.Size(590, 180)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Text = "名词类"
        Me.GroupBox5.Visible = False
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.Button72.Location = New System.Drawing.Point(8, 20)
        Me.Button72.Size = New System.Drawing.Size(78, 28)
        Me.Button72.Name = "Button72"
        Me.Button72.Text = "天文"
        Me.GroupBox5.Controls.Add(Me.Button72)
        Me.Button88.Location = New System.Drawing.Point(90, 20)
        Me.Button88.Size = New System.Drawing.Size(78, 28)
        Me.Button88.Name = "Button88"
        Me.Button88.Text = "时令"
        Me.GroupBox5.Controls.Add(Me.Button88)
        Me.Button73.Location = New System.Drawing.Point(172, 20)
        Me.Button73.Size = New System.Drawing.Size(78, 28)
        Me.Button73.Name = "Button73"
        Me.Button73.Text = "地理"
        Me.GroupBox5.Controls.Add(Me.Button73)
        Me.Button74.Location = New System.Drawing.Point(254, 20)
        Me.Button74.Size = New System.Drawing.Size(78, 28)
        Me.Button74.Name = "Button74"
        Me.Button74.Text = "宫室"
        Me.GroupBox5.Controls.Add(Me.Button74)
        Me.Button78.Location = New System.Drawing.Point(336, 20)
        Me.Button78.Size = New System.Drawing.Size(78, 28)
        Me.Button78.Name = "Button78"
        Me.Button78.Text = "花木"
        Me.GroupBox5.Controls.Add(Me.Button78)
        Me.Button82.Location = New System.Drawing.Point(418, 20)
        Me.Button82.Size = New System.Drawing.Size(78, 28)
        Me.Button82.Name = "Button82"
        Me.Button82.Text = "飞禽"
        Me.GroupBox5.Controls.Add(Me.Button82)
        Me.Button81.Location = New System.Drawing.Point(500, 20)
        Me.Button81.Size = New System.Drawing.Size(78, 28)
        Me.Button81.Name = "Button81"
        Me.Button81.Text = "走兽"
        Me.GroupBox5.Controls.Add(Me.Button81)
        Me.Button80.Location = New System.Drawing.Point(8, 52)
        Me.Button80.Size = New System.Drawing.Size(78, 28)
        Me.Button80.Name = "Button80"
        Me.Button80.Text = "鳞介"
        Me.GroupBox5.Controls.Add(Me.Button80)
        Me.Button79.Location = New System.Drawing.Point(90, 52)
        Me.Button79.Size = New System.Drawing.Size(78, 28)
        Me.Button79.Name = "Button79"
        Me.Button79.Text = "虫豸"
        Me.GroupBox5.Controls.Add(Me.Button79)
        Me.Button75.Location = New System.Drawing.Point(172, 52)
        Me.Button75.Size = New System.Drawing.Size(78, 28)
        Me.Button75.Name = "Button75"
        Me.Button75.Text = "人物"
        Me.GroupBox5.Controls.Add(Me.Button75)
        Me.Button77.Location = New System.Drawing.Point(254, 52)
        Me.Button77.Size = New System.Drawing.Size(78, 28)
        Me.Button77.Name = "Button77"
        Me.Button77.Text = "亲属"
        Me.GroupBox5.Controls.Add(Me.Button77)
        Me.Button113.Location = New System.Drawing.Point(336, 52)
        Me.Button113.Size = New System.Drawing.Size(78, 28)
        Me.Button113.Name = "Button113"
        Me.Button113.Text = "形体"
        Me.GroupBox5.Controls.Add(Me.Button113)
        Me.Button114.Location = New System.Drawing.Point(418, 52)
        Me.Button114.Size = New System.Drawing.Size(78, 28)
        Me.Button114.Name = "Button114"
        Me.Button114.Text = "疾病"
        Me.GroupBox5.Controls.Add(Me.Button114)
        Me.Button76.Location = New System.Drawing.Point(500, 52)
        Me.Button76.Size = New System.Drawing.Size(78, 28)
        Me.Button76.Name = "Button76"
        Me.Button76.Text = "服饰"
        Me.GroupBox5.Controls.Add(Me.Button76)
        Me.Button111.Location = New System.Drawing.Point(8, 84)
        Me.Button111.Size = New System.Drawing.Size(78, 28)
        Me.Button111.Name = "Button111"
        Me.Button111.Text = "饮食"
        Me.GroupBox5.Controls.Add(Me.Button111)
        Me.Button115.Location = New System.Drawing.Point(90, 84)
        Me.Button115.Size = New System.Drawing.Size(78, 28)
        Me.Button115.Name = "Button115"
        Me.Button115.Text = "器用"
        Me.GroupBox5.Controls.Add(Me.Button115)
        Me.Button83.Location = New System.Drawing.Point(172, 84)
        Me.Button83.Size = New System.Drawing.Size(78, 28)
        Me.Button83.Name = "Button83"
        Me.Button83.Text = "珍宝"
        Me.GroupBox5.Controls.Add(Me.Button83)
        Me.Button112.Location = New System.Drawing.Point(254, 84)
        Me.Button112.Size = New System.Drawing.Size(78, 28)
        Me.Button112.Name = "Button112"
        Me.Button112.Text = "舟车"
        Me.GroupBox5.Controls.Add(Me.Button112)
        Me.Button90.Location = New System.Drawing.Point(336, 84)
        Me.Button90.Size = New System.Drawing.Size(78, 28)
        Me.Button90.Name = "Button90"
        Me.Button90.Text = "武备"
        Me.GroupBox5.Controls.Add(Me.Button90)
        Me.Button84.Location = New System.Drawing.Point(418, 84)
        Me.Button84.Size = New System.Drawing.Size(78, 28)
        Me.Button84.Name = "Button84"
        Me.Button84.Text = "音乐"
        Me.GroupBox5.Controls.Add(Me.Button84)
        Me.Button85.Location = New System.Drawing.Point(500, 84)
        Me.Button85.Size = New System.Drawing.Size(78, 28)
        Me.Button85.Name = "Button85"
        Me.Button85.Text = "文史"
        Me.GroupBox5.Controls.Add(Me.Button85)
        Me.Button89.Location = New System.Drawing.Point(8, 116)
        Me.Button89.Size = New System.Drawing.Size(78, 28)
        Me.Button89.Name = "Button89"
        Me.Button89.Text = "其他"
        Me.GroupBox5.Controls.Add(Me.Button89)
        Me.GroupBox13.Location = New System.Drawing.Point(10, 104)
        Me.GroupBox13.Size = New System.Drawing.Size(590, 180)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Text = "形容类"
        Me.GroupBox13.Visible = False
        Me.TabPage3.Controls.Add(Me.GroupBox13)
        Me.Button102.Location = New System.Drawing.Point(8, 20)
        Me.Button102.Size = New System.Drawing.Size(78, 28)
        Me.Button102.Name = "Button102"
        Me.Button102.Text = "颜色"
        Me.GroupBox13.Controls.Add(Me.Button102)
        Me.Button96.Location = New System.Drawing.Point(90, 20)
        Me.Button96.Size = New System.Drawing.Size(78, 28)
        Me.Button96.Name = "Button96"
        Me.Button96.Text = "形容一"
        Me.GroupBox13.Controls.Add(Me.Button96)
        Me.Button97.Location = New System.Drawing.Point(172, 20)
        Me.Button97.Size = New System.Drawing.Size(78, 28)
        Me.Button97.Name = "Button97"
        Me.Button97.Text = "形容二"
        Me.GroupBox13.Controls.Add(Me.Button97)
        Me.Button98.Location = New System.Drawing.Point(254, 20)
        Me.Button98.Size = New System.Drawing.Size(78, 28)
        Me.Button98.Name = "Button98"
        Me.Button98.Text = "状貌"
        Me.GroupBox13.Controls.Add(Me.Button98)
        Me.Button99.Location = New System.Drawing.Point(336, 20)
        Me.Button99.Size = New System.Drawing.Size(78, 28)
        Me.Button99.Name = "Button99"
        Me.Button99.Text = "情态"
        Me.GroupBox13.Controls.Add(Me.Button99)
        Me.Button100.Location = New System.Drawing.Point(418, 20)
        Me.Button100.Size = New System.Drawing.Size(78, 28)
        Me.Button100.Name = "Button100"
        Me.Button100.Text = "心境"
        Me.GroupBox13.Controls.Add(Me.Button100)
        Me.Button103.Location = New System.Drawing.Point(500, 20)
        Me.Button103.Size = New System.Drawing.Size(78, 28)
        Me.Button103.Name = "Button103"
        Me.Button103.Text = "声状"
        Me.GroupBox13.Controls.Add(Me.Button103)
        Me.Button104.Location = New System.Drawing.Point(8, 52)
        Me.Button104.Size = New System.Drawing.Size(78, 28)
        Me.Button104.Name = "Button104"
        Me.Button104.Text = "景状"
        Me.GroupBox13.Controls.Add(Me.Button104)
        Me.Button110.Location = New System.Drawing.Point(90, 52)
        Me.Button110.Size = New System.Drawing.Size(78, 28)
        Me.Button110.Name = "Button110"
        Me.Button110.Text = "形状"
        Me.GroupBox13.Controls.Add(Me.Button110)
        Me.Button109.Location = New System.Drawing.Point(172, 52)
        Me.Button109.Size = New System.Drawing.Size(78, 28)
        Me.Button109.Name = "Button109"
        Me.Button109.Text = "品格"
        Me.GroupBox13.Controls.Add(Me.Button109)
        Me.Button108.Location = New System.Drawing.Point(254, 52)
        Me.Button108.Size = New System.Drawing.Size(78, 28)
        Me.Button108.Name = "Button108"
        Me.Button108.Text = "时态"
        Me.GroupBox13.Controls.Add(Me.Button108)
        Me.Button107.Location = New System.Drawing.Point(336, 52)
        Me.Button107.Size = New System.Drawing.Size(78, 28)
        Me.Button107.Name = "Button107"
        Me.Button107.Text = "变化"
        Me.GroupBox13.Controls.Add(Me.Button107)
        Me.Button106.Location = New System.Drawing.Point(418, 52)
        Me.Button106.Size = New System.Drawing.Size(78, 28)
        Me.Button106.Name = "Button106"
        Me.Button106.Text = "程度"
        Me.GroupBox13.Controls.Add(Me.Button106)
        Me.GroupBox15.Location = New System.Drawing.Point(10, 104)
        Me.GroupBox15.Size = New System.Drawing.Size(590, 180)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Text = "动词类"
        Me.GroupBox15.Visible = False
        Me.TabPage3.Controls.Add(Me.GroupBox15)
        Me.Button120.Location = New System.Drawing.Point(8, 20)
        Me.Button120.Size = New System.Drawing.Size(78, 28)
        Me.Button120.Name = "Button120"
        Me.Button120.Text = "常用动词"
        Me.GroupBox15.Controls.Add(Me.Button120)
        Me.Button51.Location = New System.Drawing.Point(90, 20)
        Me.Button51.Size = New System.Drawing.Size(78, 28)
        Me.Button51.Name = "Button51"
        Me.Button51.Text = "抽象动词"
        Me.GroupBox15.Controls.Add(Me.Button51)
        Me.Button125.Location = New System.Drawing.Point(172, 20)
        Me.Button125.Size = New System.Drawing.Size(78, 28)
        Me.Button125.Name = "Button125"
        Me.Button125.Text = "趋向"
        Me.GroupBox15.Controls.Add(Me.Button125)
        Me.Button126.Location = New System.Drawing.Point(254, 20)
        Me.Button126.Size = New System.Drawing.Size(78, 28)
        Me.Button126.Name = "Button126"
        Me.Button126.Text = "物态"
        Me.GroupBox15.Controls.Add(Me.Button126)
        Me.Button127.Location = New System.Drawing.Point(336, 20)
        Me.Button127.Size = New System.Drawing.Size(78, 28)
        Me.Button127.Name = "Button127"
        Me.Button127.Text = "变化"
        Me.GroupBox15.Controls.Add(Me.Button127)
        Me.Button128.Location = New System.Drawing.Point(418, 20)
        Me.Button128.Size = New System.Drawing.Size(78, 28)
        Me.Button128.Name = "Button128"
        Me.Button128.Text = "行为"
        Me.GroupBox15.Controls.Add(Me.Button128)
        Me.Button130.Location = New System.Drawing.Point(500, 20)
        Me.Button130.Size = New System.Drawing.Size(78, 28)
        Me.Button130.Name = "Button130"
        Me.Button130.Text = "身姿"
        Me.GroupBox15.Controls.Add(Me.Button130)
        Me.Button131.Location = New System.Drawing.Point(8, 52)
        Me.Button131.Size = New System.Drawing.Size(78, 28)
        Me.Button131.Name = "Button131"
        Me.Button131.Text = "手部"
        Me.GroupBox15.Controls.Add(Me.Button131)
        Me.Button132.Location = New System.Drawing.Point(90, 52)
        Me.Button132.Size = New System.Drawing.Size(78, 28)
        Me.Button132.Name = "Button132"
        Me.Button132.Text = "口眼"
        Me.GroupBox15.Controls.Add(Me.Button132)
        Me.TextBox31.Location = New System.Drawing.Point(10, 104)
        Me.TextBox31.Size = New System.Drawing.Size(590, 580)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Multiline = True
        Me.TextBox31.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TabPage3.Controls.Add(Me.TextBox31)
        Me.TextBox23.Location = New System.Drawing.Point(10, 10)
        Me.TextBox23.Size = New System.Drawing.Size(400, 26)
        Me.TextBox23.Name = "TextBox23"
        Me.TabPage4.Controls.Add(Me.TextBox23)
        Me.Button45.Location = New System.Drawing.Point(420, 8)
        Me.Button45.Size = New System.Drawing.Size(80, 28)
        Me.Button45.Name = "Button45"
        Me.Button45.Text = "析五音"
        Me.TabPage4.Controls.Add(Me.Button45)
        Me.TextBox24.Location = New System.Drawing.Point(10, 44)
        Me.TextBox24.Size = New System.Drawing.Size(590, 260)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Multiline = True
        Me.TextBox24.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TabPage4.Controls.Add(Me.TextBox24)
        Me.Button400.Location = New System.Drawing.Point(10, 312)
        Me.Button400.Size = New System.Drawing.Size(64, 28)
        Me.Button400.Name = "Button400"
        Me.Button400.Text = "宫"
        Me.TabPage4.Controls.Add(Me.Button400)
        Me.Button401.Location = New System.Drawing.Point(80, 312)
        Me.Button401.Size = New System.Drawing.Size(64, 28)
        Me.Button401.Name = "Button401"
        Me.Button401.Text = "商"
        Me.TabPage4.Controls.Add(Me.Button401)
        Me.Button402.Location = New System.Drawing.Point(150, 312)
        Me.Button402.Size = New System.Drawing.Size(64, 28)
        Me.Button402.Name = "Button402"
        Me.Button402.Text = "角"
        Me.TabPage4.Controls.Add(Me.Button402)
        Me.Button403.Location = New System.Drawing.Point(220, 312)
        Me.Button403.Size = New System.Drawing.Size(64, 28)
        Me.Button403.Name = "Button403"
        Me.Button403.Text = "徽"
        Me.TabPage4.Controls.Add(Me.Button403)
        Me.Button404.Location = New System.Drawing.Point(290, 312)
        Me.Button404.Size = New System.Drawing.Size(64, 28)
        Me.Button404.Name = "Button404"
        Me.Button404.Text = "羽"
        Me.TabPage4.Controls.Add(Me.Button404)
        Me.Button405.Location = New System.Drawing.Point(360, 312)
        Me.Button405.Size = New System.Drawing.Size(64, 28)
        Me.Button405.Name = "Button405"
        Me.Button405.Text = "清除"
        Me.TabPage4.Controls.Add(Me.Button405)
        Me.TextBox25.Location = New System.Drawing.Point(10, 348)
        Me.TextBox25.Size = New System.Drawing.Size(590, 200)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Multiline = True
        Me.TextBox25.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TabPage4.Controls.Add(Me.TextBox25)
        Me.Button6.Location = New System.Drawing.Point(10, 6)
        Me.Button6.Size = New System.Drawing.Size(110, 28)
        Me.Button6.Name = "Button6"
        Me.Button6.Text = "诗词联知识"
        Me.TabPage5.Controls.Add(Me.Button6)
        Me.Button13.Location = New System.Drawing.Point(126, 6)
        Me.Button13.Size = New System.Drawing.Size(110, 28)
        Me.Button13.Name = "Button13"
        Me.Button13.Text = "对联对仗"
        Me.TabPage5.Controls.Add(Me.Button13)
        Me.Button14.Location = New System.Drawing.Point(242, 6)
        Me.Button14.Size = New System.Drawing.Size(110, 28)
        Me.Button14.Name = "Button14"
        Me.Button14.Text = "诗词结构"
        Me.TabPage5.Controls.Add(Me.Button14)
        Me.Button15.Location = New System.Drawing.Point(358, 6)
        Me.Button15.Size = New System.Drawing.Size(110, 28)
        Me.Button15.Name = "Button15"
        Me.Button15.Text = "绝句写法"
        Me.TabPage5.Controls.Add(Me.Button15)
        Me.Button47.Location = New System.Drawing.Point(474, 6)
        Me.Button47.Size = New System.Drawing.Size(110, 28)
        Me.Button47.Name = "Button47"
        Me.Button47.Text = "修辞手法"
        Me.TabPage5.Controls.Add(Me.Button47)
        Me.Button48.Location = New System.Drawing.Point(10, 38)
        Me.Button48.Size = New System.Drawing.Size(110, 28)
        Me.Button48.Name = "Button48"
        Me.Button48.Text = "借物寓意"
        Me.TabPage5.Controls.Add(Me.Button48)
        Me.Button26.Location = New System.Drawing.Point(126, 38)
        Me.Button26.Size = New System.Drawing.Size(110, 28)
        Me.Button26.Name = "Button26"
        Me.Button26.Text = "初学心得"
        Me.TabPage5.Controls.Add(Me.Button26)
        Me.Button4.Location = New System.Drawing.Point(242, 38)
        Me.Button4.Size = New System.Drawing.Size(110, 28)
        Me.Button4.Name = "Button4"
        Me.Button4.Text = "使用说明"
        Me.TabPage5.Controls.Add(Me.Button4)
        Me.Button2.Location = New System.Drawing.Point(358, 38)
        Me.Button2.Size = New System.Drawing.Size(110, 28)
        Me.Button2.Name = "Button2"
        Me.Button2.Text = "关于"
        Me.TabPage5.Controls.Add(Me.Button2)
        Me.Button105.Location = New System.Drawing.Point(474, 38)
        Me.Button105.Size = New System.Drawing.Size(110, 28)
        Me.Button105.Name = "Button105"
        Me.Button105.Text = "赞助"
        Me.TabPage5.Controls.Add(Me.Button105)
        Me.Text2.Location = New System.Drawing.Point(10, 72)
        Me.Text2.Size = New System.Drawing.Size(590, 610)
        Me.Text2.Name = "Text2"
        Me.Text2.Multiline = True
        Me.Text2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TabPage5.Controls.Add(Me.Text2)
        Me.midRBox1.Location = New System.Drawing.Point(602, 0)
        Me.midRBox1.Size = New System.Drawing.Size(620, 740)
        Me.midRBox1.Name = "midRBox1"
        Me.midRBox1.Text = ""
        Me.Controls.Add(Me.midRBox1)
        Me.PictureBox2.Location = New System.Drawing.Point(10, 20)
        Me.PictureBox2.Size = New System.Drawing.Size(600, 560)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.Image = My.Resources._777
        Me.midRBox1.Controls.Add(Me.PictureBox2)
        Me.Timer3.Interval = 1000
        Me.Timer3.Enabled = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1226, 742)
        Me.Name = "Form1"
        Me.Text = "诗词写作助手"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Location = New System.Drawing.Point(0, 0)
        AddHandler Me.Button113.Click, AddressOf Button113_Click
        AddHandler Me.Button114.Click, AddressOf Button114_Click
        AddHandler Me.Button83.Click, AddressOf Button83_Click
        AddHandler Me.Button115.Click, AddressOf Button115_Click
        AddHandler Me.Button77.Click, AddressOf Button77_Click
        AddHandler Me.GroupBox13.Enter, AddressOf GroupBox13_Enter_1
        AddHandler Me.Button96.Click, AddressOf Button96_Click
        AddHandler Me.Button97.Click, AddressOf Button97_Click
        AddHandler Me.Button47.Click, AddressOf Button47_Click
        AddHandler Me.Button48.Click, AddressOf Button48_Click
        AddHandler Me.GroupBox4.Enter, AddressOf GroupBox4_Enter
        AddHandler Me.Button36.Click, AddressOf Button36_Click
        AddHandler Me.ComboBox3.SelectedIndexChanged, AddressOf ComboBox3_SelectedIndexChanged
        AddHandler Me.Button14.Click, AddressOf Button14_Click
        AddHandler Me.Button15.Click, AddressOf Button15_Click
        AddHandler Me.Button66.Click, AddressOf Button66_Click
        AddHandler Me.TextBox27.MouseDoubleClick, AddressOf TextBox27_MouseDoubleClick
        AddHandler Me.TextBox30.MouseDoubleClick, AddressOf TextBox30_MouseDoubleClick
        AddHandler Me.TextBox29.MouseDoubleClick, AddressOf TextBox29_MouseDoubleClick
        AddHandler Me.TextBox28.MouseDoubleClick, AddressOf TextBox28_MouseDoubleClick
        AddHandler Me.Button69.Click, AddressOf Button69_Click
        AddHandler Me.Button24.Click, AddressOf Button24_Click
        AddHandler Me.TextBox11.TextChanged, AddressOf TextBox11_TextChanged
        AddHandler Me.Button78.Click, AddressOf Button78_Click
        AddHandler Me.Button88.Click, AddressOf Button88_Click
        AddHandler Me.Button72.Click, AddressOf Button72_Click
        AddHandler Me.Button73.Click, AddressOf Button73_Click
        AddHandler Me.Button74.Click, AddressOf Button74_Click
        AddHandler Me.Button76.Click, AddressOf Button76_Click
        AddHandler Me.Button111.Click, AddressOf Button111_Click
        AddHandler Me.Button90.Click, AddressOf Button90_Click
        AddHandler Me.Button84.Click, AddressOf Button84_Click
        AddHandler Me.Button81.Click, AddressOf Button81_Click
        AddHandler Me.Button80.Click, AddressOf Button80_Click
        AddHandler Me.Button79.Click, AddressOf Button79_Click
        AddHandler Me.Button85.Click, AddressOf Button85_Click
        AddHandler Me.Button82.Click, AddressOf Button82_Click
        AddHandler Me.Button89.Click, AddressOf Button89_Click
        AddHandler Me.Button112.Click, AddressOf Button112_Click
        AddHandler Me.Button75.Click, AddressOf Button75_Click
        AddHandler Me.Button101.Click, AddressOf Button101_Click
        AddHandler Me.Button41.Click, AddressOf Button41_Click
        AddHandler Me.Button42.Click, AddressOf Button42_Click
        AddHandler Me.Button405.Click, AddressOf Button405_Click
        AddHandler Me.Button400.Click, AddressOf Button400_Click
        AddHandler Me.Button401.Click, AddressOf Button401_Click
        AddHandler Me.Button402.Click, AddressOf Button402_Click
        AddHandler Me.Button403.Click, AddressOf Button403_Click
        AddHandler Me.Button404.Click, AddressOf Button404_Click
        AddHandler Me.Button129.Click, AddressOf Button129_Click
        AddHandler Me.Button49.Click, AddressOf Button49_Click
        AddHandler Me.Button50.Click, AddressOf Button50_Click
        AddHandler Me.TextBox31.TextChanged, AddressOf TextBox31_TextChanged
        AddHandler Me.Button51.Click, AddressOf Button51_Click
        AddHandler Me.Button52.Click, AddressOf Button52_Click
        AddHandler Me.Button53.Click, AddressOf Button53_Click
        AddHandler Me.Button54.Click, AddressOf Button54_Click
        AddHandler Me.Button55.Click, AddressOf Button55_Click
        AddHandler Me.Button57.Click, AddressOf Button57_Click
        AddHandler Me.Button59.Click, AddressOf Button59_Click
        AddHandler Me.Button60.Click, AddressOf Button60_Click
        AddHandler Me.Button56.Click, AddressOf Button56_Click
        AddHandler Me.TextBox19.MouseDown, AddressOf TextBox19_MouseDown
        AddHandler Me.TextBox19.MouseMove, AddressOf TextBox19_MouseMove
        AddHandler Me.Button63.Click, AddressOf Button63_Click
        AddHandler Me.Button64.Click, AddressOf Button64_Click
        AddHandler Me.Button6.Click, AddressOf Button6_Click
        AddHandler Me.Button13.Click, AddressOf Button13_Click_1
        AddHandler Me.Timer3.Tick, AddressOf Timer3_Tick
        AddHandler Me.Button62.Click, AddressOf Button62_Click
        AddHandler Me.rb1.CheckedChanged, AddressOf rb1_CheckedChanged
        AddHandler Me.rb22.CheckedChanged, AddressOf rb22_CheckedChanged
        AddHandler Me.rb4.CheckedChanged, AddressOf rb4_CheckedChanged
        AddHandler Me.rb2.CheckedChanged, AddressOf rb2_CheckedChanged
        AddHandler Me.rb20.CheckedChanged, AddressOf rb20_CheckedChanged
        AddHandler Me.rb21.CheckedChanged, AddressOf rb21_CheckedChanged
        AddHandler Me.rb15.CheckedChanged, AddressOf rb15_CheckedChanged
        AddHandler Me.rb16.CheckedChanged, AddressOf rb16_CheckedChanged
        AddHandler Me.rb13.CheckedChanged, AddressOf rb13_CheckedChanged
        AddHandler Me.rb17.CheckedChanged, AddressOf rb17_CheckedChanged
        AddHandler Me.rb14.CheckedChanged, AddressOf rb14_CheckedChanged
        AddHandler Me.rb19.CheckedChanged, AddressOf rb19_CheckedChanged
        AddHandler Me.rb18.CheckedChanged, AddressOf rb18_CheckedChanged
        AddHandler Me.TextBox3.MouseDoubleClick, AddressOf TextBox3_MouseDoubleClick
        AddHandler Me.Button32.Click, AddressOf Button32_Click
        AddHandler Me.Button35.Click, AddressOf Button35_Click
        AddHandler Me.TextBox21.TextChanged, AddressOf TextBox21_TextChanged
        AddHandler Me.Button120.Click, AddressOf Button120_Click
        AddHandler Me.Button125.Click, AddressOf Button125_Click
        AddHandler Me.Button132.Click, AddressOf Button132_Click
        AddHandler Me.Button131.Click, AddressOf Button131_Click
        AddHandler Me.Button130.Click, AddressOf Button130_Click
        AddHandler Me.Button127.Click, AddressOf Button127_Click
        AddHandler Me.Button126.Click, AddressOf Button126_Click
        AddHandler Me.Button118.Click, AddressOf Button118_Click
        AddHandler Me.Button26.Click, AddressOf Button26_Click
        AddHandler Me.GroupBox8.Enter, AddressOf GroupBox8_Enter
        AddHandler Me.PictureBox2.Click, AddressOf PictureBox2_Click
        AddHandler Me.Label29.Click, AddressOf Label29_Click
        AddHandler Me.TextBox37.TextChanged, AddressOf TextBox37_TextChanged
        AddHandler Me.Button105.Click, AddressOf Button105_Click
        AddHandler Me.Button102.Click, AddressOf Button102_Click
        AddHandler Me.Button98.Click, AddressOf Button98_Click
        AddHandler Me.Button99.Click, AddressOf Button99_Click
        AddHandler Me.Button100.Click, AddressOf Button100_Click
        AddHandler Me.Button103.Click, AddressOf Button103_Click
        AddHandler Me.Button104.Click, AddressOf Button104_Click
        AddHandler Me.Button110.Click, AddressOf Button110_Click
        AddHandler Me.Button109.Click, AddressOf Button109_Click
        AddHandler Me.Button108.Click, AddressOf Button108_Click
        AddHandler Me.Button107.Click, AddressOf Button107_Click
        AddHandler Me.Button106.Click, AddressOf Button106_Click
        AddHandler Me.TextBox6.TextChanged, AddressOf TextBox6_TextChanged
        AddHandler Me.TextBox38.MouseClick, AddressOf TextBox38_MouseClick
        AddHandler Me.TextBox38.TextChanged, AddressOf TextBox38_TextChanged
        AddHandler Me.TextBox39.MouseDoubleClick, AddressOf TextBox39_MouseDoubleClick
        AddHandler Me.Button121.Click, AddressOf Button121_Click
        AddHandler Me.RadioButton8.CheckedChanged, AddressOf RadioButton8_CheckedChanged
        AddHandler Me.Button122.Click, AddressOf Button122_Click_1
        AddHandler Me.Button87.Click, AddressOf Button87_Click
        AddHandler Me.Button123.Click, AddressOf Button123_Click
        AddHandler Me.RadioButton12.CheckedChanged, AddressOf RadioButton12_CheckedChanged
        AddHandler Me.RadioButton11.CheckedChanged, AddressOf RadioButton11_CheckedChanged
        AddHandler Me.Button128.Click, AddressOf Button128_Click
        AddHandler Me.ComboBox4.SelectedIndexChanged, AddressOf ComboBox4_SelectedIndexChanged
        AddHandler Me.Button9.Click, AddressOf Button9_Click
        AddHandler Me.TextBox5.TextChanged, AddressOf TextBox5_TextChanged
        AddHandler Me.Button16.Click, AddressOf Button16_Click
        AddHandler Me.Button17.Click, AddressOf Button17_Click
        AddHandler Me.Button10.Click, AddressOf Button10_Click
        AddHandler Me.Button34.Click, AddressOf Button34_Click
        AddHandler Me.TextBox10.TextChanged, AddressOf TextBox10_TextChanged
        AddHandler Me.RadioButton1.CheckedChanged, AddressOf RadioButton1_CheckedChanged
        AddHandler Me.ComboBox1.SelectedIndexChanged, AddressOf ComboBox1_SelectedIndexChanged
        AddHandler Me.TextBox1.TextChanged, AddressOf TextBox1_TextChanged
        AddHandler Me.TextBox13.TextChanged, AddressOf TextBox13_TextChanged
        AddHandler Me.Button45.Click, AddressOf Button45_Click
        AddHandler Me.Button2.Click, AddressOf Button2_Click
        AddHandler Me.Button4.Click, AddressOf Button4_Click
        AddHandler Me.Button67.Click, AddressOf Button67_Click
        AddHandler Me.TextBox32.TextChanged, AddressOf TextBox32_TextChanged
        AddHandler Me.TextBox35.MouseLeave, AddressOf TextBox35_MouseLeave
        AddHandler Me.Button68.Click, AddressOf Button68_Click
        AddHandler Me.Button58.Click, AddressOf Button58_Click
        AddHandler Me.Button65.Click, AddressOf Button65_Click
        AddHandler Me.TextBox22.MouseDown, AddressOf TextBox22_MouseDown
        AddHandler Me.TextBox22.MouseMove, AddressOf TextBox22_MouseMove
        AddHandler Me.Button40.Click, AddressOf Button40_Click
        AddHandler Me.Button61.Click, AddressOf Button61_Click
        AddHandler Me.CheckBox1.CheckedChanged, AddressOf CheckBox1_CheckedChanged
        AddHandler Me.CheckBox2.CheckedChanged, AddressOf CheckBox2_CheckedChanged
        AddHandler Me.TextBox12.TextChanged, AddressOf TextBox12_TextChanged
        AddHandler Me.Button31.Click, AddressOf Button31_Click
        AddHandler Me.Button20.Click, AddressOf Button20_Click
        AddHandler Me.Button8.Click, AddressOf Button8_Click
        AddHandler Me.Button46.Click, AddressOf Button46_Click
        AddHandler Me.Button12.Click, AddressOf Button12_Click
        AddHandler Me.Label8.Click, AddressOf Label8_Click
        AddHandler Me.Label10.Click, AddressOf Label10_Click
        AddHandler Me.Label1.Click, AddressOf Label1_Click
        AddHandler Me.RadioButton2.CheckedChanged, AddressOf RadioButton1_CheckedChanged
        AddHandler Me.TextBox1.KeyUp, AddressOf TextBox1_TextChanged
        AddHandler Me.TextBox1.MouseUp, AddressOf TextBox1_TextChanged
        AddHandler Me.Load, AddressOf Form1_Load
        Me.ResumeLayout(False)
    End Sub
End Class
