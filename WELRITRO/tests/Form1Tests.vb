Imports WELRITRO

''' <summary>
''' The program's jobs, through a shown Form1, the real Module1 and the board stand-in.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Open saves 510, which has only bits 0 and 9 clear, so pins 0 and 9 come back as outputs
    ''' (RadioButton2 and RadioButton31); adce 2 sets only AdcE(1), i.e. RadioButton15.
    ''' </summary>
    <Fact>
    Public Sub StartPutsSavedSetupBack()
        Using form As Form1 = Open(ddr:=510, adce:=2, pwm:=3)
            Assert.True(form.RadioButton4.Checked)
            Assert.True(form.RadioButton15.Checked)
            Assert.True(form.RadioButton31.Checked)
            ' Form1_Load ends with Button1, so the board receives the setup rebuilt from the
            ' buttons, which equals the saved one.
            Assert.Equal("510", Sent("ddr"))
            Assert.Equal("2", Sent("adce"))
            Assert.Equal("3", Sent("pwm"))
        End Using
        ' Capture leaves pin 0 as it was saved.
        Using form As Form1 = Open(ddr:=1022, icp:=3)
            ' In 1022 only bit 0 is clear; PWM is not checked, so RadioButton32's handler moves
            ' nothing and pin 0 stays on RadioButton2.
            Assert.True(form.RadioButton32.Checked)
            Assert.True(form.RadioButton2.Checked)
            Assert.Equal("1022", Sent("ddr"))
        End Using
    End Sub

    <Fact>
    Public Sub Button1SendsSavesAndLocks()
        ' The default setup 1023 makes every pin an input; Button4 runs first because the Button1
        ' run in Form1_Load left GroupBox1 locked.
        Using form As Form1 = Open()
            form.Button4.PerformClick()
            form.RadioButton8.Checked = True
            form.RadioButton15.Checked = True

            Assert.Equal("Configurações Salvas!", Answer(AddressOf form.Button1.PerformClick))
            ' RadioButton8 clears bit 1, so 1023 - 2 = 1021; RadioButton15 sets AdcE bit 1, giving
            ' 2.
            Assert.Equal("1021", Sent("ddr"))
            Assert.Equal("2", Sent("adce"))
            Assert.Equal("OUT", form.TextBox2.Text)
            ' A pin in ADC mode is an input.
            Assert.Equal("IN", form.TextBox5.Text)
            Assert.Equal(1021, WELRITRO.My.MySettings.Default.DDRdec)
            Assert.False(form.GroupBox1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub BoardMissingUntilButton2Reconnects()
        ' With no board file, config fails during Open and Answer records its message.
        Using form As Form1 = Open(Nothing)
            Assert.Equal("Não conectado!", Message)
            ' flag is still 1 after the failed config, so this write is attempted, yet no board
            ' file appears.
            form.CheckBox1.Checked = True
            Assert.False(IO.File.Exists(BoardFile))

            IO.File.WriteAllText(BoardFile, "")
            ' Button2 reruns Button1 with the unchanged default buttons, so 1023 is sent once the
            ' file exists.
            Assert.Equal("Configurações Salvas!", Answer(AddressOf form.Button2.PerformClick))
            Assert.Equal("1023", Sent("ddr"))
        End Using
    End Sub

    <Fact>
    Public Sub Button4UnlocksAndStopsDisplayAndWrites()
        Using form As Form1 = Open("in=1")
            ' After Button4 flag is 0, so Sendoutckb exits before writing and Tick returns before
            ' the display, leaving TextBox12 at "-".
            form.Button4.PerformClick()
            form.CheckBox1.Checked = True
            form.TextBox12.Text = "-"
            Tick(form)

            Assert.True(form.GroupBox1.Enabled)
            Assert.Null(Sent("out"))
            Assert.Equal("-", form.TextBox12.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Timer1ShowsLevelsVoltagesAndCapture()
        Using form As Form1 = Open("in=5" & vbLf & "adc1=2.5" & vbLf & "adc9=7" & vbLf & "icpduty=40" & vbLf & "icpfreq=1000", icp:=3)
            ' in=5 is binary 101, so inputs 0 and 2 read HIGH and input 1 reads LOW.
            Tick(form)

            Assert.Equal("HIGH", form.TextBox12.Text)
            Assert.Equal("LOW", form.TextBox13.Text)
            Assert.Equal("HIGH", form.TextBox14.Text)
            ' Labels show what readadc returns, rounded to five decimals, not the file's raw text;
            ' adc9=7 comes back as 5.
            Assert.Equal(CStr(2.50244), form.Label15.Text)
            Assert.Equal("5", form.Label28.Text)
            ' icp:=3 makes Icpen 3, so geticp runs on this tick.
            Assert.Equal("40", form.Label31.Text)
            Assert.Equal("1000", form.Label30.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CheckBoxesSendOutputWord()
        Using form As Form1 = Open()
            form.CheckBox1.Checked = True
            form.CheckBox10.Checked = True

            ' CheckBox1 adds 1 and CheckBox10 adds 512, giving 513.
            Assert.Equal("513", Sent("out"))
        End Using
    End Sub

    <Fact>
    Public Sub Button3WritesEeprom()
        Using form As Form1 = Open()
            form.TextBox22.Text = "7"
            form.TextBox23.Text = "8"
            form.TextBox24.Text = "9"
            form.Button3.PerformClick()

            Assert.Equal("7", Sent("eeprom3"))
            Assert.Equal("8", Sent("eeprom4"))
            Assert.Equal("9", Sent("eeprom5"))

            ' An empty box is no Integer, so the cast throws after eeprom3 is rewritten; eeprom4
            ' keeps 8 and eeprom5 is not reached.
            form.TextBox23.Text = ""
            Assert.Contains("Integer", Answer(AddressOf form.Button3.PerformClick))
            Assert.Equal("8", Sent("eeprom4"))
        End Using
    End Sub

    <Fact>
    Public Sub KnobSendsDuty()
        Using form As Form1 = Open()
            ' The default pwm setting is 0, so the knob sends its duty with mode 0.
            form.AxKnob1.Position = 300

            Assert.Equal("300", Sent("duty"))
            Assert.Equal("0", Sent("pwm"))
        End Using
    End Sub

    <Fact>
    Public Sub PwmModeTestPulseAndCaptureMode()
        Using form As Form1 = Open()
            ' Index 1 maps to 3 - 1 = 2.
            form.ComboBox3.SelectedIndex = 1
            Assert.Equal("2", Sent("pwm"))

            ' Button5 sends mode 1 and duty 511 without storing them, so Pwmen stays 2.
            form.Button5.PerformClick()
            Assert.Equal("1", Sent("pwm"))
            Assert.Equal("511", Sent("duty"))
            Assert.Equal(2, Module1.Pwmen)

            ' ComboBox4's index goes straight to seticp as the mode.
            form.ComboBox4.SelectedIndex = 2
            Assert.Equal("2", Sent("icp"))
        End Using
    End Sub

    <Fact>
    Public Sub PwmAndCaptureExcludeEachOther()
        Using form As Form1 = Open()
            form.Button4.PerformClick()
            form.RadioButton32.Checked = True
            Assert.False(form.RadioButton4.Enabled)
            Assert.True(form.RadioButton1.Checked)

            ' Setting Checked in code works on a disabled button; RadioButton4's handler checks
            ' RadioButton29, which unchecks RadioButton32, whose handler re-enables RadioButton4.
            form.RadioButton4.Checked = True
            Assert.True(form.RadioButton29.Checked)
            Assert.False(form.RadioButton32.Enabled)
            Assert.True(form.RadioButton4.Enabled)
            ' PWM drives pin 0, so Button1 makes it an output.
            Answer(AddressOf form.Button1.PerformClick)
            ' Pin 9 back at its default input and pin 0 forced out by PWM leave only bit 0 clear,
            ' 1022; capture is off, so icp is 0.
            Assert.Equal("1022", Sent("ddr"))
            Assert.Equal("OUT", form.TextBox1.Text)
            Assert.Equal("3", Sent("pwm"))
            Assert.Equal("0", Sent("icp"))
        End Using
    End Sub

End Class
