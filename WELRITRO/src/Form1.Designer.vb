<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.RadioButton22 = New System.Windows.Forms.RadioButton()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.RadioButton23 = New System.Windows.Forms.RadioButton()
        Me.RadioButton25 = New System.Windows.Forms.RadioButton()
        Me.RadioButton24 = New System.Windows.Forms.RadioButton()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.RadioButton26 = New System.Windows.Forms.RadioButton()
        Me.RadioButton28 = New System.Windows.Forms.RadioButton()
        Me.RadioButton27 = New System.Windows.Forms.RadioButton()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.RadioButton29 = New System.Windows.Forms.RadioButton()
        Me.RadioButton31 = New System.Windows.Forms.RadioButton()
        Me.RadioButton30 = New System.Windows.Forms.RadioButton()
        Me.RadioButton32 = New System.Windows.Forms.RadioButton()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Label38 = New System.Windows.Forms.Label()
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
        Me.Label34 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.AxKnob1 = New AxAUDIOCONTROLS2Lib.AxKnob()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(8, 18)
        Me.GroupBox2.Size = New System.Drawing.Size(90, 150)
        Me.GroupBox2.Text = "Pino 0"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton1.Text = "IN"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton2.Text = "OUT"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(8, 62)
        Me.RadioButton4.Text = "PWM"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(8, 118)
        Me.TextBox1.Size = New System.Drawing.Size(74, 20)
        Me.TextBox1.ReadOnly = True
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(104, 18)
        Me.GroupBox3.Size = New System.Drawing.Size(90, 150)
        Me.GroupBox3.Text = "Pino 1"
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton5.Text = "IN"
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton8.Text = "OUT"
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(8, 62)
        Me.RadioButton6.Text = "ADC"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(8, 118)
        Me.TextBox2.Size = New System.Drawing.Size(74, 20)
        Me.TextBox2.ReadOnly = True
        Me.GroupBox3.Controls.Add(Me.RadioButton5)
        Me.GroupBox3.Controls.Add(Me.RadioButton8)
        Me.GroupBox3.Controls.Add(Me.RadioButton6)
        Me.GroupBox3.Controls.Add(Me.TextBox2)
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(200, 18)
        Me.GroupBox4.Size = New System.Drawing.Size(90, 150)
        Me.GroupBox4.Text = "Pino 2"
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton7.Text = "IN"
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton10.Text = "OUT"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(8, 118)
        Me.TextBox3.Size = New System.Drawing.Size(74, 20)
        Me.TextBox3.ReadOnly = True
        Me.GroupBox4.Controls.Add(Me.RadioButton7)
        Me.GroupBox4.Controls.Add(Me.RadioButton10)
        Me.GroupBox4.Controls.Add(Me.TextBox3)
        '
        'GroupBox5
        '
        Me.GroupBox5.Location = New System.Drawing.Point(296, 18)
        Me.GroupBox5.Size = New System.Drawing.Size(90, 150)
        Me.GroupBox5.Text = "Pino 3"
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton11.Text = "IN"
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton13.Text = "OUT"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(8, 118)
        Me.TextBox4.Size = New System.Drawing.Size(74, 20)
        Me.TextBox4.ReadOnly = True
        Me.GroupBox5.Controls.Add(Me.RadioButton11)
        Me.GroupBox5.Controls.Add(Me.RadioButton13)
        Me.GroupBox5.Controls.Add(Me.TextBox4)
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(392, 18)
        Me.GroupBox6.Size = New System.Drawing.Size(90, 150)
        Me.GroupBox6.Text = "Pino 4"
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton14.Text = "IN"
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton16.Text = "OUT"
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(8, 62)
        Me.RadioButton15.Text = "ADC"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(8, 118)
        Me.TextBox5.Size = New System.Drawing.Size(74, 20)
        Me.TextBox5.ReadOnly = True
        Me.GroupBox6.Controls.Add(Me.RadioButton14)
        Me.GroupBox6.Controls.Add(Me.RadioButton16)
        Me.GroupBox6.Controls.Add(Me.RadioButton15)
        Me.GroupBox6.Controls.Add(Me.TextBox5)
        '
        'GroupBox7
        '
        Me.GroupBox7.Location = New System.Drawing.Point(488, 18)
        Me.GroupBox7.Size = New System.Drawing.Size(90, 150)
        Me.GroupBox7.Text = "Pino 5"
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton17.Text = "IN"
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton19.Text = "OUT"
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(8, 62)
        Me.RadioButton18.Text = "ADC"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(8, 118)
        Me.TextBox6.Size = New System.Drawing.Size(74, 20)
        Me.TextBox6.ReadOnly = True
        Me.GroupBox7.Controls.Add(Me.RadioButton17)
        Me.GroupBox7.Controls.Add(Me.RadioButton19)
        Me.GroupBox7.Controls.Add(Me.RadioButton18)
        Me.GroupBox7.Controls.Add(Me.TextBox6)
        '
        'GroupBox8
        '
        Me.GroupBox8.Location = New System.Drawing.Point(584, 18)
        Me.GroupBox8.Size = New System.Drawing.Size(90, 150)
        Me.GroupBox8.Text = "Pino 6"
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton20.Text = "IN"
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton22.Text = "OUT"
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Location = New System.Drawing.Point(8, 62)
        Me.RadioButton21.Text = "ADC"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(8, 118)
        Me.TextBox7.Size = New System.Drawing.Size(74, 20)
        Me.TextBox7.ReadOnly = True
        Me.GroupBox8.Controls.Add(Me.RadioButton20)
        Me.GroupBox8.Controls.Add(Me.RadioButton22)
        Me.GroupBox8.Controls.Add(Me.RadioButton21)
        Me.GroupBox8.Controls.Add(Me.TextBox7)
        '
        'GroupBox9
        '
        Me.GroupBox9.Location = New System.Drawing.Point(680, 18)
        Me.GroupBox9.Size = New System.Drawing.Size(90, 150)
        Me.GroupBox9.Text = "Pino 7"
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton23.Text = "IN"
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton25.Text = "OUT"
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(8, 62)
        Me.RadioButton24.Text = "ADC"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(8, 118)
        Me.TextBox8.Size = New System.Drawing.Size(74, 20)
        Me.TextBox8.ReadOnly = True
        Me.GroupBox9.Controls.Add(Me.RadioButton23)
        Me.GroupBox9.Controls.Add(Me.RadioButton25)
        Me.GroupBox9.Controls.Add(Me.RadioButton24)
        Me.GroupBox9.Controls.Add(Me.TextBox8)
        '
        'GroupBox10
        '
        Me.GroupBox10.Location = New System.Drawing.Point(776, 18)
        Me.GroupBox10.Size = New System.Drawing.Size(90, 150)
        Me.GroupBox10.Text = "Pino 8"
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton26.Text = "IN"
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton28.Text = "OUT"
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(8, 62)
        Me.RadioButton27.Text = "ADC"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(8, 118)
        Me.TextBox9.Size = New System.Drawing.Size(74, 20)
        Me.TextBox9.ReadOnly = True
        Me.GroupBox10.Controls.Add(Me.RadioButton26)
        Me.GroupBox10.Controls.Add(Me.RadioButton28)
        Me.GroupBox10.Controls.Add(Me.RadioButton27)
        Me.GroupBox10.Controls.Add(Me.TextBox9)
        '
        'GroupBox11
        '
        Me.GroupBox11.Location = New System.Drawing.Point(872, 18)
        Me.GroupBox11.Size = New System.Drawing.Size(90, 150)
        Me.GroupBox11.Text = "Pino 9"
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(8, 18)
        Me.RadioButton29.Text = "IN"
        '
        'RadioButton31
        '
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton31.Text = "OUT"
        '
        'RadioButton30
        '
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.Location = New System.Drawing.Point(8, 62)
        Me.RadioButton30.Text = "ADC"
        '
        'RadioButton32
        '
        Me.RadioButton32.AutoSize = True
        Me.RadioButton32.Location = New System.Drawing.Point(8, 84)
        Me.RadioButton32.Text = "Captura"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(8, 118)
        Me.TextBox10.Size = New System.Drawing.Size(74, 20)
        Me.TextBox10.ReadOnly = True
        Me.GroupBox11.Controls.Add(Me.RadioButton29)
        Me.GroupBox11.Controls.Add(Me.RadioButton31)
        Me.GroupBox11.Controls.Add(Me.RadioButton30)
        Me.GroupBox11.Controls.Add(Me.RadioButton32)
        Me.GroupBox11.Controls.Add(Me.TextBox10)
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Size = New System.Drawing.Size(974, 176)
        Me.GroupBox1.Text = "Configuração dos pinos"
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Controls.Add(Me.GroupBox7)
        Me.GroupBox1.Controls.Add(Me.GroupBox8)
        Me.GroupBox1.Controls.Add(Me.GroupBox9)
        Me.GroupBox1.Controls.Add(Me.GroupBox10)
        Me.GroupBox1.Controls.Add(Me.GroupBox11)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(8, 190)
        Me.Button1.Size = New System.Drawing.Size(90, 27)
        Me.Button1.Text = "Salvar"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(104, 190)
        Me.Button2.Size = New System.Drawing.Size(90, 27)
        Me.Button2.Text = "Reconectar"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(200, 190)
        Me.Button4.Size = New System.Drawing.Size(90, 27)
        Me.Button4.Text = "Editar"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(16, 40)
        Me.TextBox12.Size = New System.Drawing.Size(74, 20)
        Me.TextBox12.ReadOnly = True
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(112, 40)
        Me.TextBox13.Size = New System.Drawing.Size(74, 20)
        Me.TextBox13.ReadOnly = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(112, 70)
        Me.Label15.Text = "0"
        '
        'GroupBox15
        '
        Me.GroupBox15.Location = New System.Drawing.Point(200, 18)
        Me.GroupBox15.Size = New System.Drawing.Size(90, 84)
        Me.GroupBox15.Text = "Pino 2"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(8, 22)
        Me.TextBox14.Size = New System.Drawing.Size(74, 20)
        Me.TextBox14.ReadOnly = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 52)
        Me.Label11.Text = "ADC:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(40, 52)
        Me.Label12.Text = "-"
        Me.GroupBox15.Controls.Add(Me.TextBox14)
        Me.GroupBox15.Controls.Add(Me.Label11)
        Me.GroupBox15.Controls.Add(Me.Label12)
        '
        'GroupBox16
        '
        Me.GroupBox16.Location = New System.Drawing.Point(296, 18)
        Me.GroupBox16.Size = New System.Drawing.Size(90, 84)
        Me.GroupBox16.Text = "Pino 3"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(8, 22)
        Me.TextBox15.Size = New System.Drawing.Size(74, 20)
        Me.TextBox15.ReadOnly = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 52)
        Me.Label13.Text = "ADC:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(40, 52)
        Me.Label16.Text = "-"
        Me.GroupBox16.Controls.Add(Me.TextBox15)
        Me.GroupBox16.Controls.Add(Me.Label13)
        Me.GroupBox16.Controls.Add(Me.Label16)
        '
        'GroupBox17
        '
        Me.GroupBox17.Location = New System.Drawing.Point(392, 18)
        Me.GroupBox17.Size = New System.Drawing.Size(90, 84)
        Me.GroupBox17.Text = "Pino 4"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(8, 22)
        Me.TextBox16.Size = New System.Drawing.Size(74, 20)
        Me.TextBox16.ReadOnly = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 52)
        Me.Label17.Text = "V:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(40, 52)
        Me.Label18.Text = "0"
        Me.GroupBox17.Controls.Add(Me.TextBox16)
        Me.GroupBox17.Controls.Add(Me.Label17)
        Me.GroupBox17.Controls.Add(Me.Label18)
        '
        'GroupBox18
        '
        Me.GroupBox18.Location = New System.Drawing.Point(488, 18)
        Me.GroupBox18.Size = New System.Drawing.Size(90, 84)
        Me.GroupBox18.Text = "Pino 5"
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(8, 22)
        Me.TextBox17.Size = New System.Drawing.Size(74, 20)
        Me.TextBox17.ReadOnly = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 52)
        Me.Label19.Text = "V:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(40, 52)
        Me.Label20.Text = "0"
        Me.GroupBox18.Controls.Add(Me.TextBox17)
        Me.GroupBox18.Controls.Add(Me.Label19)
        Me.GroupBox18.Controls.Add(Me.Label20)
        '
        'GroupBox19
        '
        Me.GroupBox19.Location = New System.Drawing.Point(584, 18)
        Me.GroupBox19.Size = New System.Drawing.Size(90, 84)
        Me.GroupBox19.Text = "Pino 6"
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(8, 22)
        Me.TextBox18.Size = New System.Drawing.Size(74, 20)
        Me.TextBox18.ReadOnly = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(8, 52)
        Me.Label21.Text = "V:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(40, 52)
        Me.Label22.Text = "0"
        Me.GroupBox19.Controls.Add(Me.TextBox18)
        Me.GroupBox19.Controls.Add(Me.Label21)
        Me.GroupBox19.Controls.Add(Me.Label22)
        '
        'GroupBox20
        '
        Me.GroupBox20.Location = New System.Drawing.Point(680, 18)
        Me.GroupBox20.Size = New System.Drawing.Size(90, 84)
        Me.GroupBox20.Text = "Pino 7"
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(8, 22)
        Me.TextBox19.Size = New System.Drawing.Size(74, 20)
        Me.TextBox19.ReadOnly = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(8, 52)
        Me.Label23.Text = "V:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(40, 52)
        Me.Label24.Text = "0"
        Me.GroupBox20.Controls.Add(Me.TextBox19)
        Me.GroupBox20.Controls.Add(Me.Label23)
        Me.GroupBox20.Controls.Add(Me.Label24)
        '
        'GroupBox21
        '
        Me.GroupBox21.Location = New System.Drawing.Point(776, 18)
        Me.GroupBox21.Size = New System.Drawing.Size(90, 84)
        Me.GroupBox21.Text = "Pino 8"
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(8, 22)
        Me.TextBox20.Size = New System.Drawing.Size(74, 20)
        Me.TextBox20.ReadOnly = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(8, 52)
        Me.Label25.Text = "V:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(40, 52)
        Me.Label26.Text = "0"
        Me.GroupBox21.Controls.Add(Me.TextBox20)
        Me.GroupBox21.Controls.Add(Me.Label25)
        Me.GroupBox21.Controls.Add(Me.Label26)
        '
        'GroupBox22
        '
        Me.GroupBox22.Location = New System.Drawing.Point(872, 18)
        Me.GroupBox22.Size = New System.Drawing.Size(90, 84)
        Me.GroupBox22.Text = "Pino 9"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(8, 22)
        Me.TextBox21.Size = New System.Drawing.Size(74, 20)
        Me.TextBox21.ReadOnly = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(8, 52)
        Me.Label27.Text = "V:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(40, 52)
        Me.Label28.Text = "0"
        Me.GroupBox22.Controls.Add(Me.TextBox21)
        Me.GroupBox22.Controls.Add(Me.Label27)
        Me.GroupBox22.Controls.Add(Me.Label28)
        '
        'GroupBox12
        '
        Me.GroupBox12.Location = New System.Drawing.Point(8, 224)
        Me.GroupBox12.Size = New System.Drawing.Size(974, 110)
        Me.GroupBox12.Text = "Entradas"
        Me.GroupBox12.Controls.Add(Me.TextBox12)
        Me.GroupBox12.Controls.Add(Me.TextBox13)
        Me.GroupBox12.Controls.Add(Me.Label15)
        Me.GroupBox12.Controls.Add(Me.GroupBox15)
        Me.GroupBox12.Controls.Add(Me.GroupBox16)
        Me.GroupBox12.Controls.Add(Me.GroupBox17)
        Me.GroupBox12.Controls.Add(Me.GroupBox18)
        Me.GroupBox12.Controls.Add(Me.GroupBox19)
        Me.GroupBox12.Controls.Add(Me.GroupBox20)
        Me.GroupBox12.Controls.Add(Me.GroupBox21)
        Me.GroupBox12.Controls.Add(Me.GroupBox22)
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(8, 344)
        Me.Label38.Text = "Saídas"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(16, 364)
        Me.CheckBox1.Text = "0"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(112, 364)
        Me.CheckBox2.Text = "1"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(208, 364)
        Me.CheckBox3.Text = "2"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(304, 364)
        Me.CheckBox4.Text = "3"
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(400, 364)
        Me.CheckBox5.Text = "4"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(496, 364)
        Me.CheckBox6.Text = "5"
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(592, 364)
        Me.CheckBox7.Text = "6"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(688, 364)
        Me.CheckBox8.Text = "7"
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(784, 364)
        Me.CheckBox9.Text = "8"
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(880, 364)
        Me.CheckBox10.Text = "9"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(8, 400)
        Me.Label34.Text = "PWM (modo)"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Items.AddRange(New Object() {"Modo 3", "Modo 2", "Modo 1", "Modo 0"})
        Me.ComboBox3.Location = New System.Drawing.Point(8, 420)
        Me.ComboBox3.Size = New System.Drawing.Size(120, 21)
        '
        'AxKnob1
        '
        Me.AxKnob1.Location = New System.Drawing.Point(136, 400)
        Me.AxKnob1.Size = New System.Drawing.Size(250, 45)
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(392, 418)
        Me.Button5.Size = New System.Drawing.Size(90, 27)
        Me.Button5.Text = "Teste"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(500, 400)
        Me.Label29.Text = "Captura (modo)"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Items.AddRange(New Object() {"Modo 0", "Modo 1", "Modo 2", "Modo 3"})
        Me.ComboBox4.Location = New System.Drawing.Point(500, 420)
        Me.ComboBox4.Size = New System.Drawing.Size(120, 21)
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(630, 404)
        Me.Label33.Text = "Duty:"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(710, 404)
        Me.Label31.Text = "0"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(630, 428)
        Me.Label32.Text = "Frequência:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(710, 428)
        Me.Label30.Text = "0"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(8, 470)
        Me.Label35.Text = "EEPROM 3"
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(8, 490)
        Me.TextBox22.Size = New System.Drawing.Size(74, 20)
        Me.TextBox22.Text = "0"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(96, 470)
        Me.Label36.Text = "EEPROM 4"
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(96, 490)
        Me.TextBox23.Size = New System.Drawing.Size(74, 20)
        Me.TextBox23.Text = "0"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(184, 470)
        Me.Label37.Text = "EEPROM 5"
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(184, 490)
        Me.TextBox24.Size = New System.Drawing.Size(74, 20)
        Me.TextBox24.Text = "0"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(272, 488)
        Me.Button3.Size = New System.Drawing.Size(90, 27)
        Me.Button3.Text = "Gravar"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'Form1
        '
        Me.ClientSize = New System.Drawing.Size(990, 525)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.GroupBox12)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.CheckBox7)
        Me.Controls.Add(Me.CheckBox8)
        Me.Controls.Add(Me.CheckBox9)
        Me.Controls.Add(Me.CheckBox10)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.AxKnob1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.TextBox22)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.TextBox23)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.TextBox24)
        Me.Controls.Add(Me.Button3)
        Me.Text = "WELRITRO"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton17 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton20 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton23 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton26 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox

End Class
