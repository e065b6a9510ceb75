' Configures and watches ten numbered pins through external routines, passing 0 as the first
' argument of every such call. Button1 works out pin directions, ADC enables, PWM mode and capture
' mode from the radio buttons. It saves the packed values to My.Settings, sends them with config,
' then locks GroupBox1 and sets flag to 1. While flag is 1, Timer1 shows input levels, seven ADC
' readings and capture results, and any checkbox change sends a ten-bit output mask. Button4 sets
' flag back to 0 and reopens the settings, and AxKnob1 and ComboBox3 change the PWM duty and mode
' at any time.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' TextBox1 to TextBox10 show the direction of ddr(0) to ddr(9), and TextBox12 to TextBox21
    ''' show input bits 0 to 9.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton29 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton30 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton31 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton27 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton28 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton24 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton25 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton21 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton22 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton18 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton19 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton32 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Its Position is used directly as the PWM duty, and Button1 sets it to 511 when PWM is
    ''' chosen.
    ''' </summary>
    Friend WithEvents AxKnob1 As AxAUDIOCONTROLS2Lib.AxKnob
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Rebuilds the whole configuration instead of patching it: both arrays are reset first, so any
    ''' pin whose radio is not checked ends with ddr = 1, shown as IN, and AdcE = 0.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim newddr As Integer
        Dim newadce As Integer
        Dim i As Integer = 0
        ' Do...Loop While runs for i = 0 through 9, so ten entries of each array are reset. Only
        ' AdcE(0) to AdcE(6) have radios, so AdcE(7) to AdcE(9) always stay 0.
        Do
            ddr(i) = 1
            AdcE(i) = 0
            i += 1
        Loop While i <= 9
        ' Each checked radio clears one ddr entry, and a 0 entry is shown as OUT further down. For
        ' example, RadioButton8 checked gives ddr(1) = 0 and TextBox2 reads OUT.
        If RadioButton2.Checked = True Then
            ddr(0) = 0
        End If
        If RadioButton8.Checked = True Then
            ddr(1) = 0
        End If
        If RadioButton10.Checked = True Then
            ddr(2) = 0
        End If
        If RadioButton13.Checked = True Then
            ddr(3) = 0
        End If
        If RadioButton16.Checked = True Then
            ddr(4) = 0
        End If
        If RadioButton19.Checked = True Then
            ddr(5) = 0
        End If
        If RadioButton22.Checked = True Then
            ddr(6) = 0
        End If
        If RadioButton25.Checked = True Then
            ddr(7) = 0
        End If
        If RadioButton28.Checked = True Then
            ddr(8) = 0
        End If
        If RadioButton31.Checked = True Then
            ddr(9) = 0
        End If
        ' AdcE uses the opposite sense to ddr: a checked radio sets its entry to 1.
        If RadioButton6.Checked = True Then
            AdcE(0) = 1
        End If
        If RadioButton15.Checked = True Then
            AdcE(1) = 1
        End If
        If RadioButton18.Checked = True Then
            AdcE(2) = 1
        End If
        If RadioButton21.Checked = True Then
            AdcE(3) = 1
        End If
        If RadioButton24.Checked = True Then
            AdcE(4) = 1
        End If
        If RadioButton27.Checked = True Then
            AdcE(5) = 1
        End If
        If RadioButton30.Checked = True Then
            AdcE(6) = 1
        End If
        ' Choosing PWM forces ddr(0) to 0 and resets duty to 511. Setting ComboBox3 to index 0
        ' runs its handler if the index changes, and that handler sends Pwmen 3 with the old duty.
        ' The setpwm call just after it sends the final values.
        If RadioButton4.Checked = True Then
            Pwmen = 3
            ComboBox3.SelectedIndex = 0
            duty = 511
            AxKnob1.Position = duty
            setpwm(0, Pwmen, duty)
            ddr(0) = 0
        Else
            ' setpwm is still called with mode 0 and the last duty, so the device receives mode 0
            ' even when nothing changed.
            Pwmen = 0
            setpwm(0, Pwmen, duty)

        End If
        ' Capture mode 3 is sent directly, and ComboBox4 is then set to index 3. If that index
        ' changed, its handler sends seticp(0, 3, 1) again. With capture off, all zeros are sent.
        If RadioButton32.Checked = True Then
            Icpen = 3
            seticp(0, Icpen, 1)
            ComboBox4.SelectedIndex = 3
        Else
            Icpen = 0
            seticp(0, 0, 0)
        End If
        ' newddr and newadce start at 0, and bintodec is the only code that touches them before
        ' they are stored and sent.
        bintodec(ddr, newddr)
        bintodec(AdcE, newadce)

        ' The stored settings are the packed integers and the two mode numbers, not the radio
        ' states themselves.
        My.Settings.AdcEdec = newadce
        My.Settings.DDRdec = newddr
        My.Settings.Icpen = Icpen
        My.Settings.Pwmen = Pwmen
        ' Only pin 0 also checks Pwmen; the other nine follow ddr alone, with 1 shown as IN in
        ' lime and 0 as OUT in red.
        If ddr(0) = 0 Or Pwmen > 0 Then
            TextBox1.Text = "OUT"
            TextBox1.BackColor = Color.Red
        Else
            TextBox1.Text = "IN"
            TextBox1.BackColor = Color.Lime
        End If
        If ddr(1) = 1 Then
            TextBox2.Text = "IN"
            TextBox2.BackColor = Color.Lime
        Else
            TextBox2.Text = "OUT"
            TextBox2.BackColor = Color.Red
        End If

        If ddr(2) = 1 Then
            TextBox3.Text = "IN"
            TextBox3.BackColor = Color.Lime
        Else
            TextBox3.Text = "OUT"
            TextBox3.BackColor = Color.Red
        End If
        If ddr(3) = 1 Then
            TextBox4.Text = "IN"
            TextBox4.BackColor = Color.Lime
        Else
            TextBox4.Text = "OUT"
            TextBox4.BackColor = Color.Red
        End If

        If ddr(4) = 1 Then
            TextBox5.Text = "IN"
            TextBox5.BackColor = Color.Lime
        Else
            TextBox5.Text = "OUT"
            TextBox5.BackColor = Color.Red
        End If
        If ddr(5) = 1 Then
            TextBox6.Text = "IN"
            TextBox6.BackColor = Color.Lime
        Else
            TextBox6.Text = "OUT"
            TextBox6.BackColor = Color.Red
        End If


        If ddr(6) = 1 Then
            TextBox7.Text = "IN"
            TextBox7.BackColor = Color.Lime
        Else
            TextBox7.Text = "OUT"
            TextBox7.BackColor = Color.Red
        End If

        If ddr(7) = 1 Then
            TextBox8.Text = "IN"
            TextBox8.BackColor = Color.Lime
        Else
            TextBox8.Text = "OUT"
            TextBox8.BackColor = Color.Red
        End If

        If ddr(8) = 1 Then
            TextBox9.Text = "IN"
            TextBox9.BackColor = Color.Lime
        Else
            TextBox9.Text = "OUT"
            TextBox9.BackColor = Color.Red
        End If

        If ddr(9) = 1 Then
            TextBox10.Text = "IN"
            TextBox10.BackColor = Color.Lime
        Else
            TextBox10.Text = "OUT"
            TextBox10.BackColor = Color.Red
        End If
        ' A return of 0 from config shows the saved message, and any other value shows the
        ' not-connected message. In both cases the form is then locked and flag is set to 1, so
        ' polling and output writes start even when config did not return 0.
        If config(0, 55, 0, newddr, newadce) = 0 Then
            MsgBox("Configurações Salvas!")
        Else
            MsgBox("Não conectado!")
        End If
        GroupBox1.Enabled = False
        flag = 1


    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ' A box that holds no whole number is reported, and neither it nor the boxes after it are
        ' written.
        Try
            eeprom(0, 55, 3, TextBox22.Text)
            eeprom(0, 55, 4, TextBox23.Text)
            eeprom(0, 55, 5, TextBox24.Text)
        Catch ex As InvalidCastException
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The input word is read on every tick, even while flag is 0; the display updates below run
    ''' only when flag is 1.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Dim inputportsab As Integer
        Dim portstatus As Integer
        ' Ten entries, 0 to 9, filled from inputportsab by dectobin and read one per text box.
        Dim inputportsbin(9) As Byte
        Dim adcvalue As Single

        getinportsab(0, portstatus, inputportsab)

        dectobin(inputportsab, inputportsbin)


        Dim freqres As Integer
        Dim ducreg As Integer

        If flag = 0 Then

            Exit Sub
        End If


        ' Entry n drives TextBox(12 + n): a value of 1 shows HIGH in lime, and anything else shows
        ' LOW in red.
        If inputportsbin(0) = 1 Then
            TextBox12.Text = "HIGH"
            TextBox12.BackColor = Color.Lime
        Else
            TextBox12.Text = "LOW"
            TextBox12.BackColor = Color.Red
        End If


        If inputportsbin(1) = 1 Then
            TextBox13.Text = "HIGH"
            TextBox13.BackColor = Color.Lime
        Else
            TextBox13.Text = "LOW"
            TextBox13.BackColor = Color.Red
        End If

        If inputportsbin(2) = 1 Then
            TextBox14.Text = "HIGH"
            TextBox14.BackColor = Color.Lime
        Else
            TextBox14.Text = "LOW"
            TextBox14.BackColor = Color.Red
        End If


        If inputportsbin(3) = 1 Then
            TextBox15.Text = "HIGH"
            TextBox15.BackColor = Color.Lime
        Else
            TextBox15.Text = "LOW"
            TextBox15.BackColor = Color.Red
        End If

        If inputportsbin(4) = 1 Then
            TextBox16.Text = "HIGH"
            TextBox16.BackColor = Color.Lime
        Else
            TextBox16.Text = "LOW"
            TextBox16.BackColor = Color.Red
        End If


        If inputportsbin(5) = 1 Then
            TextBox17.Text = "HIGH"
            TextBox17.BackColor = Color.Lime
        Else
            TextBox17.Text = "LOW"
            TextBox17.BackColor = Color.Red
        End If

        If inputportsbin(6) = 1 Then
            TextBox18.Text = "HIGH"
            TextBox18.BackColor = Color.Lime
        Else
            TextBox18.Text = "LOW"
            TextBox18.BackColor = Color.Red
        End If


        If inputportsbin(7) = 1 Then
            TextBox19.Text = "HIGH"
            TextBox19.BackColor = Color.Lime
        Else
            TextBox19.Text = "LOW"
            TextBox19.BackColor = Color.Red
        End If

        If inputportsbin(8) = 1 Then
            TextBox20.Text = "HIGH"
            TextBox20.BackColor = Color.Lime
        Else
            TextBox20.Text = "LOW"
            TextBox20.BackColor = Color.Red
        End If

        If inputportsbin(9) = 1 Then
            TextBox21.Text = "HIGH"
            TextBox21.BackColor = Color.Lime
        Else
            TextBox21.Text = "LOW"
            TextBox21.BackColor = Color.Red
        End If
        ' One adcvalue variable is reused for every read, so each label is set before the next
        ' readadc call. The third argument takes 1 and then 4 to 9, giving seven readings.
        ' Math.Round keeps five decimals (1.234567 becomes 1.23457), and the result is converted
        ' to text implicitly.
        readadc(0, 15, 1, adcvalue)

        Label15.Text = Math.Round(adcvalue, 5)
        readadc(0, 15, 4, adcvalue)

        Label18.Text = Math.Round(adcvalue, 5)
        readadc(0, 15, 5, adcvalue)

        Label20.Text = Math.Round(adcvalue, 5)
        readadc(0, 15, 6, adcvalue)

        Label22.Text = Math.Round(adcvalue, 5)
        readadc(0, 15, 7, adcvalue)

        Label24.Text = Math.Round(adcvalue, 5)
        readadc(0, 15, 8, adcvalue)

        Label26.Text = Math.Round(adcvalue, 5)
        readadc(0, 15, 9, adcvalue)

        Label28.Text = Math.Round(adcvalue, 5)

        ' Capture results are read only while Icpen is non-zero, so Label30 and Label31 keep their
        ' last values after capture is turned off.
        If Icpen > 0 Then
            geticp(0, ducreg, freqres)

            Label31.Text = ducreg
            Label30.Text = freqres

        End If


    End Sub
    ''' <summary>
    ''' Builds a ten-bit output mask in which CheckBox n adds 2^(n-1). CheckBox1 and CheckBox3
    ''' checked give 1 + 4 = 5, and all ten give 1023. The full mask is sent on every change, so
    ''' each call carries every pin's state. Nothing is sent while flag is 0.
    ''' </summary>
    Private Sub Sendoutckb()
        Dim newoutport As Integer
        If flag = 0 Then

            Exit Sub
        End If
        newoutport = 0
        If CheckBox1.Checked = True Then
            newoutport = newoutport + 1
        End If
        If CheckBox2.Checked = True Then
            newoutport = newoutport + 2
        End If
        If CheckBox3.Checked = True Then
            newoutport = newoutport + 4
        End If
        If CheckBox4.Checked = True Then
            newoutport = newoutport + 8
        End If
        If CheckBox5.Checked = True Then
            newoutport = newoutport + 16
        End If
        If CheckBox6.Checked = True Then
            newoutport = newoutport + 32
        End If
        If CheckBox7.Checked = True Then
            newoutport = newoutport + 64
        End If
        If CheckBox8.Checked = True Then
            newoutport = newoutport + 128
        End If
        If CheckBox9.Checked = True Then
            newoutport = newoutport + 256
        End If
        If CheckBox10.Checked = True Then
            newoutport = newoutport + 512
        End If
        setoutputportsab(0, newoutport)

    End Sub

    ''' <summary>
    ''' Each of the ten CheckedChanged handlers just recomputes and sends the whole mask.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        Sendoutckb()
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        Sendoutckb()
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        Sendoutckb()
    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        Sendoutckb()
    End Sub

    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox5.CheckedChanged
        Sendoutckb()
    End Sub

    Private Sub CheckBox6_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox6.CheckedChanged
        Sendoutckb()
    End Sub
    Private Sub CheckBox7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox7.CheckedChanged
        Sendoutckb()
    End Sub

    Private Sub CheckBox8_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox8.CheckedChanged
        Sendoutckb()
    End Sub

    Private Sub CheckBox9_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox9.CheckedChanged
        Sendoutckb()
    End Sub


    Private Sub CheckBox10_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox10.CheckedChanged
        Sendoutckb()
    End Sub

    ''' <summary>
    ''' Sets flag to 0, which stops Timer1's display updates and checkbox output writes until
    ''' Button1 runs again.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        GroupBox1.Enabled = True
        flag = 0

    End Sub

    ''' <summary>
    ''' The knob position becomes duty and is sent with the current Pwmen, so the call goes out even
    ''' when Pwmen is 0.
    ''' </summary>
    Private Sub AxKnob1_PositionChanged(sender As Object, e As AxAUDIOCONTROLS2Lib._DKnobEvents_PositionChangedEvent) Handles AxKnob1.PositionChanged
        duty = AxKnob1.Position
        setpwm(0, Pwmen, duty)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs)

        eeprom(0, 55, 4, 0)
        eeprom(0, 55, 5, 0)



    End Sub

    Private Sub GroupBox12_Enter(sender As Object, e As EventArgs) Handles GroupBox12.Enter

    End Sub

    ''' <summary>
    ''' Index 0 to 3 maps to Pwmen 3 down to 0, so index 1 gives 2. Pwmen is kept, and later knob
    ''' moves reuse this mode.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged

        Pwmen = 3 - ComboBox3.SelectedIndex
        setpwm(0, Pwmen, duty)

    End Sub

    ''' <summary>
    ''' Sends fixed mode 1 and duty 511 without changing Pwmen or duty. The next knob move or
    ''' ComboBox3 change sends the stored values again.
    ''' </summary>
    Private Sub Button5_Click_1(sender As Object, e As EventArgs) Handles Button5.Click
        setpwm(0, 1, 511)
    End Sub

    ''' <summary>
    ''' The list index is passed unchanged as the capture mode. Index 3 matches the Icpen value that
    ''' Button1 sets.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox4.SelectedIndexChanged
        seticp(0, ComboBox4.SelectedIndex, 1)
    End Sub

    ''' <summary>
    ''' PWM and input capture cannot both be chosen. Choosing PWM disables the capture option and,
    ''' when capture was chosen, checks RadioButton29 instead; pin 9 otherwise keeps its setting.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked = True Then
            RadioButton32.Enabled = False
            If RadioButton32.Checked = True Then RadioButton29.Checked = True
        Else
            RadioButton32.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Mirror of the rule above: choosing capture disables PWM and, when PWM was chosen, checks
    ''' RadioButton1; pin 0 otherwise keeps its setting.
    ''' </summary>
    Private Sub RadioButton32_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton32.CheckedChanged
        If RadioButton32.Checked = True Then
            RadioButton4.Enabled = False
            If RadioButton4.Checked = True Then RadioButton1.Checked = True
        Else
            RadioButton4.Enabled = True
        End If
    End Sub
End Class
