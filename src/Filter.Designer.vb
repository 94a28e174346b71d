<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Filter
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Filter))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(11, 63)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(281, 20)
        Me.TextBox1.TabIndex = 0
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(298, 66)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.ImageIndex = 1
        Me.Button1.ImageList = Me.ImageList1
        Me.Button1.Location = New System.Drawing.Point(319, 60)
        Me.Button1.Margin = New System.Windows.Forms.Padding(0)
        Me.Button1.Name = "Button1"
        Me.Button1.Padding = New System.Windows.Forms.Padding(3)
        Me.Button1.Size = New System.Drawing.Size(24, 24)
        Me.Button1.TabIndex = 2
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "bin.ico")
        Me.ImageList1.Images.SetKeyName(1, "delete.ico")
        Me.ImageList1.Images.SetKeyName(2, "new.ico")
        '
        'Button2
        '
        Me.Button2.ImageIndex = 2
        Me.Button2.ImageList = Me.ImageList1
        Me.Button2.Location = New System.Drawing.Point(349, 60)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(24, 24)
        Me.Button2.TabIndex = 2
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(11, 89)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(281, 20)
        Me.TextBox2.TabIndex = 0
        Me.TextBox2.Visible = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(298, 92)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.UseVisualStyleBackColor = True
        Me.CheckBox2.Visible = False
        '
        'Button3
        '
        Me.Button3.ImageIndex = 1
        Me.Button3.ImageList = Me.ImageList1
        Me.Button3.Location = New System.Drawing.Point(319, 86)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(24, 24)
        Me.Button3.TabIndex = 2
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'Button4
        '
        Me.Button4.ImageIndex = 2
        Me.Button4.ImageList = Me.ImageList1
        Me.Button4.Location = New System.Drawing.Point(349, 86)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(24, 24)
        Me.Button4.TabIndex = 2
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(11, 115)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(281, 20)
        Me.TextBox3.TabIndex = 0
        Me.TextBox3.Visible = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Location = New System.Drawing.Point(298, 118)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.UseVisualStyleBackColor = True
        Me.CheckBox3.Visible = False
        '
        'Button5
        '
        Me.Button5.ImageIndex = 1
        Me.Button5.ImageList = Me.ImageList1
        Me.Button5.Location = New System.Drawing.Point(319, 112)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(24, 24)
        Me.Button5.TabIndex = 2
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        '
        'Button6
        '
        Me.Button6.ImageIndex = 2
        Me.Button6.ImageList = Me.ImageList1
        Me.Button6.Location = New System.Drawing.Point(349, 112)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(24, 24)
        Me.Button6.TabIndex = 2
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(11, 141)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(281, 20)
        Me.TextBox4.TabIndex = 0
        Me.TextBox4.Visible = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Location = New System.Drawing.Point(298, 144)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.TabIndex = 1
        Me.CheckBox4.UseVisualStyleBackColor = True
        Me.CheckBox4.Visible = False
        '
        'Button7
        '
        Me.Button7.ImageIndex = 1
        Me.Button7.ImageList = Me.ImageList1
        Me.Button7.Location = New System.Drawing.Point(319, 138)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(24, 24)
        Me.Button7.TabIndex = 2
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Visible = False
        '
        'Button8
        '
        Me.Button8.ImageIndex = 2
        Me.Button8.ImageList = Me.ImageList1
        Me.Button8.Location = New System.Drawing.Point(349, 138)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(24, 24)
        Me.Button8.TabIndex = 2
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.Visible = False
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(11, 167)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(281, 20)
        Me.TextBox5.TabIndex = 0
        Me.TextBox5.Visible = False
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Checked = True
        Me.CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5.Location = New System.Drawing.Point(298, 170)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox5.TabIndex = 1
        Me.CheckBox5.UseVisualStyleBackColor = True
        Me.CheckBox5.Visible = False
        '
        'Button9
        '
        Me.Button9.ImageIndex = 1
        Me.Button9.ImageList = Me.ImageList1
        Me.Button9.Location = New System.Drawing.Point(319, 164)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(24, 24)
        Me.Button9.TabIndex = 2
        Me.Button9.UseVisualStyleBackColor = True
        Me.Button9.Visible = False
        '
        'Button10
        '
        Me.Button10.ImageIndex = 2
        Me.Button10.ImageList = Me.ImageList1
        Me.Button10.Location = New System.Drawing.Point(349, 164)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(24, 24)
        Me.Button10.TabIndex = 2
        Me.Button10.UseVisualStyleBackColor = True
        Me.Button10.Visible = False
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(11, 193)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(281, 20)
        Me.TextBox6.TabIndex = 0
        Me.TextBox6.Visible = False
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Checked = True
        Me.CheckBox6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox6.Location = New System.Drawing.Point(298, 196)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox6.TabIndex = 1
        Me.CheckBox6.UseVisualStyleBackColor = True
        Me.CheckBox6.Visible = False
        '
        'Button11
        '
        Me.Button11.ImageIndex = 1
        Me.Button11.ImageList = Me.ImageList1
        Me.Button11.Location = New System.Drawing.Point(319, 190)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(24, 24)
        Me.Button11.TabIndex = 2
        Me.Button11.UseVisualStyleBackColor = True
        Me.Button11.Visible = False
        '
        'Button12
        '
        Me.Button12.ImageIndex = 2
        Me.Button12.ImageList = Me.ImageList1
        Me.Button12.Location = New System.Drawing.Point(349, 190)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(24, 24)
        Me.Button12.TabIndex = 2
        Me.Button12.UseVisualStyleBackColor = True
        Me.Button12.Visible = False
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(11, 219)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(281, 20)
        Me.TextBox7.TabIndex = 0
        Me.TextBox7.Visible = False
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Checked = True
        Me.CheckBox7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox7.Location = New System.Drawing.Point(298, 222)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox7.TabIndex = 1
        Me.CheckBox7.UseVisualStyleBackColor = True
        Me.CheckBox7.Visible = False
        '
        'Button13
        '
        Me.Button13.ImageIndex = 1
        Me.Button13.ImageList = Me.ImageList1
        Me.Button13.Location = New System.Drawing.Point(319, 216)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(24, 24)
        Me.Button13.TabIndex = 2
        Me.Button13.UseVisualStyleBackColor = True
        Me.Button13.Visible = False
        '
        'Button14
        '
        Me.Button14.ImageIndex = 2
        Me.Button14.ImageList = Me.ImageList1
        Me.Button14.Location = New System.Drawing.Point(349, 216)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(24, 24)
        Me.Button14.TabIndex = 2
        Me.Button14.UseVisualStyleBackColor = True
        Me.Button14.Visible = False
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(11, 245)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(281, 20)
        Me.TextBox8.TabIndex = 0
        Me.TextBox8.Visible = False
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Checked = True
        Me.CheckBox8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox8.Location = New System.Drawing.Point(298, 248)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox8.TabIndex = 1
        Me.CheckBox8.UseVisualStyleBackColor = True
        Me.CheckBox8.Visible = False
        '
        'Button15
        '
        Me.Button15.ImageIndex = 1
        Me.Button15.ImageList = Me.ImageList1
        Me.Button15.Location = New System.Drawing.Point(319, 242)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(24, 24)
        Me.Button15.TabIndex = 2
        Me.Button15.UseVisualStyleBackColor = True
        Me.Button15.Visible = False
        '
        'Button16
        '
        Me.Button16.ImageIndex = 2
        Me.Button16.ImageList = Me.ImageList1
        Me.Button16.Location = New System.Drawing.Point(349, 242)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(24, 24)
        Me.Button16.TabIndex = 2
        Me.Button16.UseVisualStyleBackColor = True
        Me.Button16.Visible = False
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(11, 271)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(281, 20)
        Me.TextBox9.TabIndex = 0
        Me.TextBox9.Visible = False
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Checked = True
        Me.CheckBox9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox9.Location = New System.Drawing.Point(298, 274)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox9.TabIndex = 1
        Me.CheckBox9.UseVisualStyleBackColor = True
        Me.CheckBox9.Visible = False
        '
        'Button17
        '
        Me.Button17.ImageIndex = 1
        Me.Button17.ImageList = Me.ImageList1
        Me.Button17.Location = New System.Drawing.Point(319, 268)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(24, 24)
        Me.Button17.TabIndex = 2
        Me.Button17.UseVisualStyleBackColor = True
        Me.Button17.Visible = False
        '
        'Button18
        '
        Me.Button18.ImageIndex = 2
        Me.Button18.ImageList = Me.ImageList1
        Me.Button18.Location = New System.Drawing.Point(349, 268)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(24, 24)
        Me.Button18.TabIndex = 2
        Me.Button18.UseVisualStyleBackColor = True
        Me.Button18.Visible = False
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(11, 297)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(281, 20)
        Me.TextBox10.TabIndex = 0
        Me.TextBox10.Visible = False
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Checked = True
        Me.CheckBox10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox10.Location = New System.Drawing.Point(298, 300)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox10.TabIndex = 1
        Me.CheckBox10.UseVisualStyleBackColor = True
        Me.CheckBox10.Visible = False
        '
        'Button19
        '
        Me.Button19.ImageIndex = 1
        Me.Button19.ImageList = Me.ImageList1
        Me.Button19.Location = New System.Drawing.Point(319, 294)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(24, 24)
        Me.Button19.TabIndex = 2
        Me.Button19.UseVisualStyleBackColor = True
        Me.Button19.Visible = False
        '
        'Button20
        '
        Me.Button20.ImageIndex = 2
        Me.Button20.ImageList = Me.ImageList1
        Me.Button20.Location = New System.Drawing.Point(349, 294)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(24, 24)
        Me.Button20.TabIndex = 2
        Me.Button20.UseVisualStyleBackColor = True
        Me.Button20.Visible = False
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(11, 323)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(281, 20)
        Me.TextBox11.TabIndex = 0
        Me.TextBox11.Visible = False
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Checked = True
        Me.CheckBox11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox11.Location = New System.Drawing.Point(298, 326)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox11.TabIndex = 1
        Me.CheckBox11.UseVisualStyleBackColor = True
        Me.CheckBox11.Visible = False
        '
        'Button21
        '
        Me.Button21.ImageIndex = 1
        Me.Button21.ImageList = Me.ImageList1
        Me.Button21.Location = New System.Drawing.Point(319, 320)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(24, 24)
        Me.Button21.TabIndex = 2
        Me.Button21.UseVisualStyleBackColor = True
        Me.Button21.Visible = False
        '
        'Button22
        '
        Me.Button22.ImageIndex = 2
        Me.Button22.ImageList = Me.ImageList1
        Me.Button22.Location = New System.Drawing.Point(349, 320)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(24, 24)
        Me.Button22.TabIndex = 2
        Me.Button22.UseVisualStyleBackColor = True
        Me.Button22.Visible = False
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(11, 349)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(281, 20)
        Me.TextBox12.TabIndex = 0
        Me.TextBox12.Visible = False
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Checked = True
        Me.CheckBox12.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox12.Location = New System.Drawing.Point(298, 352)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox12.TabIndex = 1
        Me.CheckBox12.UseVisualStyleBackColor = True
        Me.CheckBox12.Visible = False
        '
        'Button23
        '
        Me.Button23.ImageIndex = 1
        Me.Button23.ImageList = Me.ImageList1
        Me.Button23.Location = New System.Drawing.Point(319, 346)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(24, 24)
        Me.Button23.TabIndex = 2
        Me.Button23.UseVisualStyleBackColor = True
        Me.Button23.Visible = False
        '
        'Button24
        '
        Me.Button24.ImageIndex = 2
        Me.Button24.ImageList = Me.ImageList1
        Me.Button24.Location = New System.Drawing.Point(349, 346)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(24, 24)
        Me.Button24.TabIndex = 2
        Me.Button24.UseVisualStyleBackColor = True
        Me.Button24.Visible = False
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(11, 375)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(281, 20)
        Me.TextBox13.TabIndex = 0
        Me.TextBox13.Visible = False
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Checked = True
        Me.CheckBox13.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox13.Location = New System.Drawing.Point(298, 378)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox13.TabIndex = 1
        Me.CheckBox13.UseVisualStyleBackColor = True
        Me.CheckBox13.Visible = False
        '
        'Button25
        '
        Me.Button25.ImageIndex = 1
        Me.Button25.ImageList = Me.ImageList1
        Me.Button25.Location = New System.Drawing.Point(319, 372)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(24, 24)
        Me.Button25.TabIndex = 2
        Me.Button25.UseVisualStyleBackColor = True
        Me.Button25.Visible = False
        '
        'Button26
        '
        Me.Button26.ImageIndex = 2
        Me.Button26.ImageList = Me.ImageList1
        Me.Button26.Location = New System.Drawing.Point(349, 372)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(24, 24)
        Me.Button26.TabIndex = 2
        Me.Button26.UseVisualStyleBackColor = True
        Me.Button26.Visible = False
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(11, 401)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(281, 20)
        Me.TextBox14.TabIndex = 0
        Me.TextBox14.Visible = False
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Checked = True
        Me.CheckBox14.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox14.Location = New System.Drawing.Point(298, 404)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox14.TabIndex = 1
        Me.CheckBox14.UseVisualStyleBackColor = True
        Me.CheckBox14.Visible = False
        '
        'Button27
        '
        Me.Button27.ImageIndex = 1
        Me.Button27.ImageList = Me.ImageList1
        Me.Button27.Location = New System.Drawing.Point(319, 398)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(24, 24)
        Me.Button27.TabIndex = 2
        Me.Button27.UseVisualStyleBackColor = True
        Me.Button27.Visible = False
        '
        'Button28
        '
        Me.Button28.ImageIndex = 2
        Me.Button28.ImageList = Me.ImageList1
        Me.Button28.Location = New System.Drawing.Point(349, 398)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(24, 24)
        Me.Button28.TabIndex = 2
        Me.Button28.UseVisualStyleBackColor = True
        Me.Button28.Visible = False
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(11, 427)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(281, 20)
        Me.TextBox15.TabIndex = 0
        Me.TextBox15.Visible = False
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Checked = True
        Me.CheckBox15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox15.Location = New System.Drawing.Point(298, 430)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox15.TabIndex = 1
        Me.CheckBox15.UseVisualStyleBackColor = True
        Me.CheckBox15.Visible = False
        '
        'Button29
        '
        Me.Button29.ImageIndex = 1
        Me.Button29.ImageList = Me.ImageList1
        Me.Button29.Location = New System.Drawing.Point(319, 424)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(24, 24)
        Me.Button29.TabIndex = 2
        Me.Button29.UseVisualStyleBackColor = True
        Me.Button29.Visible = False
        '
        'Button30
        '
        Me.Button30.ImageIndex = 2
        Me.Button30.ImageList = Me.ImageList1
        Me.Button30.Location = New System.Drawing.Point(349, 424)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(24, 24)
        Me.Button30.TabIndex = 2
        Me.Button30.UseVisualStyleBackColor = True
        Me.Button30.Visible = False
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(11, 453)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(281, 20)
        Me.TextBox16.TabIndex = 0
        Me.TextBox16.Visible = False
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Checked = True
        Me.CheckBox16.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox16.Location = New System.Drawing.Point(298, 456)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox16.TabIndex = 1
        Me.CheckBox16.UseVisualStyleBackColor = True
        Me.CheckBox16.Visible = False
        '
        'Button31
        '
        Me.Button31.ImageIndex = 1
        Me.Button31.ImageList = Me.ImageList1
        Me.Button31.Location = New System.Drawing.Point(319, 450)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(24, 24)
        Me.Button31.TabIndex = 2
        Me.Button31.UseVisualStyleBackColor = True
        Me.Button31.Visible = False
        '
        'Button32
        '
        Me.Button32.ImageIndex = 2
        Me.Button32.ImageList = Me.ImageList1
        Me.Button32.Location = New System.Drawing.Point(349, 450)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(24, 24)
        Me.Button32.TabIndex = 2
        Me.Button32.UseVisualStyleBackColor = True
        Me.Button32.Visible = False
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(11, 479)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(281, 20)
        Me.TextBox17.TabIndex = 0
        Me.TextBox17.Visible = False
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Checked = True
        Me.CheckBox17.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox17.Location = New System.Drawing.Point(298, 482)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox17.TabIndex = 1
        Me.CheckBox17.UseVisualStyleBackColor = True
        Me.CheckBox17.Visible = False
        '
        'Button33
        '
        Me.Button33.ImageIndex = 1
        Me.Button33.ImageList = Me.ImageList1
        Me.Button33.Location = New System.Drawing.Point(319, 476)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(24, 24)
        Me.Button33.TabIndex = 2
        Me.Button33.UseVisualStyleBackColor = True
        Me.Button33.Visible = False
        '
        'Button34
        '
        Me.Button34.ImageIndex = 2
        Me.Button34.ImageList = Me.ImageList1
        Me.Button34.Location = New System.Drawing.Point(349, 476)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(24, 24)
        Me.Button34.TabIndex = 2
        Me.Button34.UseVisualStyleBackColor = True
        Me.Button34.Visible = False
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(11, 505)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(281, 20)
        Me.TextBox18.TabIndex = 0
        Me.TextBox18.Visible = False
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Checked = True
        Me.CheckBox18.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox18.Location = New System.Drawing.Point(298, 508)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox18.TabIndex = 1
        Me.CheckBox18.UseVisualStyleBackColor = True
        Me.CheckBox18.Visible = False
        '
        'Button35
        '
        Me.Button35.ImageIndex = 1
        Me.Button35.ImageList = Me.ImageList1
        Me.Button35.Location = New System.Drawing.Point(319, 502)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(24, 24)
        Me.Button35.TabIndex = 2
        Me.Button35.UseVisualStyleBackColor = True
        Me.Button35.Visible = False
        '
        'Button36
        '
        Me.Button36.ImageIndex = 2
        Me.Button36.ImageList = Me.ImageList1
        Me.Button36.Location = New System.Drawing.Point(349, 502)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(24, 24)
        Me.Button36.TabIndex = 2
        Me.Button36.UseVisualStyleBackColor = True
        Me.Button36.Visible = False
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(11, 531)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(281, 20)
        Me.TextBox19.TabIndex = 0
        Me.TextBox19.Visible = False
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Checked = True
        Me.CheckBox19.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox19.Location = New System.Drawing.Point(298, 534)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox19.TabIndex = 1
        Me.CheckBox19.UseVisualStyleBackColor = True
        Me.CheckBox19.Visible = False
        '
        'Button37
        '
        Me.Button37.ImageIndex = 1
        Me.Button37.ImageList = Me.ImageList1
        Me.Button37.Location = New System.Drawing.Point(319, 528)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(24, 24)
        Me.Button37.TabIndex = 2
        Me.Button37.UseVisualStyleBackColor = True
        Me.Button37.Visible = False
        '
        'Button38
        '
        Me.Button38.ImageIndex = 2
        Me.Button38.ImageList = Me.ImageList1
        Me.Button38.Location = New System.Drawing.Point(349, 528)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(24, 24)
        Me.Button38.TabIndex = 2
        Me.Button38.UseVisualStyleBackColor = True
        Me.Button38.Visible = False
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(11, 557)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(281, 20)
        Me.TextBox20.TabIndex = 0
        Me.TextBox20.Visible = False
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Checked = True
        Me.CheckBox20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox20.Location = New System.Drawing.Point(298, 560)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox20.TabIndex = 1
        Me.CheckBox20.UseVisualStyleBackColor = True
        Me.CheckBox20.Visible = False
        '
        'Button39
        '
        Me.Button39.ImageIndex = 1
        Me.Button39.ImageList = Me.ImageList1
        Me.Button39.Location = New System.Drawing.Point(319, 554)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(24, 24)
        Me.Button39.TabIndex = 2
        Me.Button39.UseVisualStyleBackColor = True
        Me.Button39.Visible = False
        '
        'Button40
        '
        Me.Button40.ImageIndex = 2
        Me.Button40.ImageList = Me.ImageList1
        Me.Button40.Location = New System.Drawing.Point(349, 554)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(24, 24)
        Me.Button40.TabIndex = 2
        Me.Button40.UseVisualStyleBackColor = True
        Me.Button40.Visible = False
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(11, 583)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(281, 20)
        Me.TextBox21.TabIndex = 0
        Me.TextBox21.Visible = False
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Checked = True
        Me.CheckBox21.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox21.Location = New System.Drawing.Point(298, 586)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox21.TabIndex = 1
        Me.CheckBox21.UseVisualStyleBackColor = True
        Me.CheckBox21.Visible = False
        '
        'Button41
        '
        Me.Button41.ImageIndex = 1
        Me.Button41.ImageList = Me.ImageList1
        Me.Button41.Location = New System.Drawing.Point(319, 580)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(24, 24)
        Me.Button41.TabIndex = 2
        Me.Button41.UseVisualStyleBackColor = True
        Me.Button41.Visible = False
        '
        'Button42
        '
        Me.Button42.ImageIndex = 2
        Me.Button42.ImageList = Me.ImageList1
        Me.Button42.Location = New System.Drawing.Point(349, 580)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(24, 24)
        Me.Button42.TabIndex = 2
        Me.Button42.UseVisualStyleBackColor = True
        Me.Button42.Visible = False
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(11, 609)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(281, 20)
        Me.TextBox22.TabIndex = 0
        Me.TextBox22.Visible = False
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Checked = True
        Me.CheckBox22.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox22.Location = New System.Drawing.Point(298, 612)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox22.TabIndex = 1
        Me.CheckBox22.UseVisualStyleBackColor = True
        Me.CheckBox22.Visible = False
        '
        'Button43
        '
        Me.Button43.ImageIndex = 1
        Me.Button43.ImageList = Me.ImageList1
        Me.Button43.Location = New System.Drawing.Point(319, 606)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(24, 24)
        Me.Button43.TabIndex = 2
        Me.Button43.UseVisualStyleBackColor = True
        Me.Button43.Visible = False
        '
        'Button44
        '
        Me.Button44.ImageIndex = 2
        Me.Button44.ImageList = Me.ImageList1
        Me.Button44.Location = New System.Drawing.Point(349, 606)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(24, 24)
        Me.Button44.TabIndex = 2
        Me.Button44.UseVisualStyleBackColor = True
        Me.Button44.Visible = False
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(11, 635)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(281, 20)
        Me.TextBox23.TabIndex = 0
        Me.TextBox23.Visible = False
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Checked = True
        Me.CheckBox23.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox23.Location = New System.Drawing.Point(298, 638)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox23.TabIndex = 1
        Me.CheckBox23.UseVisualStyleBackColor = True
        Me.CheckBox23.Visible = False
        '
        'Button45
        '
        Me.Button45.ImageIndex = 1
        Me.Button45.ImageList = Me.ImageList1
        Me.Button45.Location = New System.Drawing.Point(319, 632)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(24, 24)
        Me.Button45.TabIndex = 2
        Me.Button45.UseVisualStyleBackColor = True
        Me.Button45.Visible = False
        '
        'Button46
        '
        Me.Button46.ImageIndex = 2
        Me.Button46.ImageList = Me.ImageList1
        Me.Button46.Location = New System.Drawing.Point(349, 632)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(24, 24)
        Me.Button46.TabIndex = 2
        Me.Button46.UseVisualStyleBackColor = True
        Me.Button46.Visible = False
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(11, 661)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(281, 20)
        Me.TextBox24.TabIndex = 0
        Me.TextBox24.Visible = False
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Checked = True
        Me.CheckBox24.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox24.Location = New System.Drawing.Point(298, 664)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox24.TabIndex = 1
        Me.CheckBox24.UseVisualStyleBackColor = True
        Me.CheckBox24.Visible = False
        '
        'Button47
        '
        Me.Button47.ImageIndex = 1
        Me.Button47.ImageList = Me.ImageList1
        Me.Button47.Location = New System.Drawing.Point(319, 658)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(24, 24)
        Me.Button47.TabIndex = 2
        Me.Button47.UseVisualStyleBackColor = True
        Me.Button47.Visible = False
        '
        'Button48
        '
        Me.Button48.ImageIndex = 2
        Me.Button48.ImageList = Me.ImageList1
        Me.Button48.Location = New System.Drawing.Point(349, 658)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(24, 24)
        Me.Button48.TabIndex = 2
        Me.Button48.UseVisualStyleBackColor = True
        Me.Button48.Visible = False
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(11, 687)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(281, 20)
        Me.TextBox25.TabIndex = 0
        Me.TextBox25.Visible = False
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Checked = True
        Me.CheckBox25.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox25.Location = New System.Drawing.Point(298, 690)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox25.TabIndex = 1
        Me.CheckBox25.UseVisualStyleBackColor = True
        Me.CheckBox25.Visible = False
        '
        'Button49
        '
        Me.Button49.ImageIndex = 1
        Me.Button49.ImageList = Me.ImageList1
        Me.Button49.Location = New System.Drawing.Point(319, 684)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(24, 24)
        Me.Button49.TabIndex = 2
        Me.Button49.UseVisualStyleBackColor = True
        Me.Button49.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(208, 47)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Suchmodus"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(81, 19)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(122, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "Reguläre Ausdrücke"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(17, 19)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Normal"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Location = New System.Drawing.Point(237, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(135, 47)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filter Modus"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(6, 19)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(55, 17)
        Me.RadioButton3.TabIndex = 0
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "positiv"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(67, 19)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(60, 17)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.Text = "negativ"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'Filter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(398, 421)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button48)
        Me.Controls.Add(Me.Button46)
        Me.Controls.Add(Me.Button44)
        Me.Controls.Add(Me.Button42)
        Me.Controls.Add(Me.Button40)
        Me.Controls.Add(Me.Button38)
        Me.Controls.Add(Me.Button36)
        Me.Controls.Add(Me.Button34)
        Me.Controls.Add(Me.Button32)
        Me.Controls.Add(Me.Button30)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button49)
        Me.Controls.Add(Me.Button47)
        Me.Controls.Add(Me.Button45)
        Me.Controls.Add(Me.Button43)
        Me.Controls.Add(Me.Button41)
        Me.Controls.Add(Me.Button39)
        Me.Controls.Add(Me.Button37)
        Me.Controls.Add(Me.Button35)
        Me.Controls.Add(Me.Button33)
        Me.Controls.Add(Me.Button31)
        Me.Controls.Add(Me.Button29)
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CheckBox25)
        Me.Controls.Add(Me.CheckBox24)
        Me.Controls.Add(Me.CheckBox23)
        Me.Controls.Add(Me.CheckBox22)
        Me.Controls.Add(Me.CheckBox21)
        Me.Controls.Add(Me.CheckBox20)
        Me.Controls.Add(Me.CheckBox19)
        Me.Controls.Add(Me.CheckBox18)
        Me.Controls.Add(Me.CheckBox17)
        Me.Controls.Add(Me.CheckBox16)
        Me.Controls.Add(Me.CheckBox15)
        Me.Controls.Add(Me.CheckBox14)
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
        Me.Controls.Add(Me.TextBox25)
        Me.Controls.Add(Me.TextBox24)
        Me.Controls.Add(Me.TextBox23)
        Me.Controls.Add(Me.TextBox22)
        Me.Controls.Add(Me.TextBox21)
        Me.Controls.Add(Me.TextBox20)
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
        Me.Controls.Add(Me.TextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(400, 200)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Filter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Filter"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents Button42 As System.Windows.Forms.Button
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents Button45 As System.Windows.Forms.Button
    Friend WithEvents Button46 As System.Windows.Forms.Button
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents Button47 As System.Windows.Forms.Button
    Friend WithEvents Button48 As System.Windows.Forms.Button
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents Button49 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
End Class
