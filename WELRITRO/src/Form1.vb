' Windows Forms window whose load handler copies saved settings into shared state in Module1 and
' shows that state on radio buttons. Two stored numbers are each passed to Module1.dectobin with
' an array (Module1.ddr and Module1.AdcE). Two more stored values are copied straight into
' Module1.Pwmen and Module1.Icpen. Radio buttons are then checked from those array elements and
' values. Both the load handler and Button2 call Module1.ComEL before raising Button1's click, so
' Button1's handler always runs after ComEL, and on load also after the settings are in Module1.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so a Handles clause in this class can bind to any of these controls'
    ''' events.
    ''' </summary>
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button

    ''' <summary>
    ''' The order of steps matters: ComEL first, then stored settings into Module1, then default
    ''' radio buttons, then overrides from Module1, and last Button1's click.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Runs before any saved setting is read, so the stored values are applied after whatever
        ' ComEL does.
        Module1.ComEL()
        '****************loading of DDR settings ***********************
        Module1.dectobin(My.Settings.DDRdec, Module1.ddr)
        ' AdcEdec goes into AdcE the same way; only AdcE indices 0 to 6 are read below, while ddr
        ' is read at 0 to 9.
        Module1.dectobin(My.Settings.AdcEdec, Module1.AdcE)
        ' Pwmen and Icpen are copied as stored and are only tested for being greater than zero
        ' below.
        Module1.Pwmen = My.Settings.Pwmen
        Module1.Icpen = My.Settings.Icpen


        ' Defaults are checked before the overrides below. Where an override button shares a
        ' container with a default, checking it clears the default, so swapping the order would
        ' throw away the saved choice.
        RadioButton1.Checked = True
        RadioButton5.Checked = True
        RadioButton7.Checked = True
        RadioButton11.Checked = True
        RadioButton14.Checked = True
        RadioButton17.Checked = True
        RadioButton20.Checked = True
        RadioButton23.Checked = True
        RadioButton26.Checked = True
        RadioButton29.Checked = True
        ' ddr elements 0 to 9 pair with RadioButton2, 8, 10, 13, 16, 19, 22, 25, 28 and 31. Only
        ' an element equal to 0 changes anything, so ddr(3) = 0 checks RadioButton13, while any
        ' other value leaves the default from above.
        If Module1.ddr(0) = 0 Then RadioButton2.Checked = True
        If Module1.ddr(1) = 0 Then RadioButton8.Checked = True
        If Module1.ddr(2) = 0 Then RadioButton10.Checked = True
        If Module1.ddr(3) = 0 Then RadioButton13.Checked = True
        If Module1.ddr(4) = 0 Then RadioButton16.Checked = True
        If Module1.ddr(5) = 0 Then RadioButton19.Checked = True
        If Module1.ddr(6) = 0 Then RadioButton22.Checked = True
        If Module1.ddr(7) = 0 Then RadioButton25.Checked = True
        If Module1.ddr(8) = 0 Then RadioButton28.Checked = True
        If Module1.ddr(9) = 0 Then RadioButton31.Checked = True
        ' The test here is reversed: only a 1 checks the paired button, so AdcE(0) = 1 checks
        ' RadioButton6, and 0 or any other value leaves the defaults.
        If Module1.AdcE(0) = 1 Then RadioButton6.Checked = True
        If Module1.AdcE(1) = 1 Then RadioButton15.Checked = True
        If Module1.AdcE(2) = 1 Then RadioButton18.Checked = True
        If Module1.AdcE(3) = 1 Then RadioButton21.Checked = True
        If Module1.AdcE(4) = 1 Then RadioButton24.Checked = True
        If Module1.AdcE(5) = 1 Then RadioButton27.Checked = True
        If Module1.AdcE(6) = 1 Then RadioButton30.Checked = True
        ' Any positive value checks the button; zero or a negative value leaves the defaults
        ' untouched.
        If Module1.Pwmen > 0 Then RadioButton4.Checked = True
        If Module1.Icpen > 0 Then RadioButton32.Checked = True

        ' PerformClick raises Button1's Click event as if clicked, so its handler sees Module1 and
        ' the radio buttons already set.
        Button1.PerformClick()
    End Sub

    ''' <summary>
    ''' Repeats the first and last steps of loading without re-reading My.Settings, so Module1.ddr,
    ''' AdcE, Pwmen and Icpen keep whatever values they hold now.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Module1.ComEL()
        Button1.PerformClick()
    End Sub

End Class
