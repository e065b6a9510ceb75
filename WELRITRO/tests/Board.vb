Imports System.IO
Imports System.Reflection
Imports WELRITRO

''' <summary>
''' A board file and a settings folder of the test's own, the program's Form1 opened on them, and
''' its message boxes answered.
''' </summary>
Friend Module Board

    Friend BoardFile As String

    ''' <summary>
    ''' What the last message box said.
    ''' </summary>
    Friend Message As String

    ''' <summary>
    ''' What the board file holds under key, Nothing when it holds no such line.
    ''' </summary>
    Friend Function Sent(key As String) As String
        For Each line As String In File.ReadAllLines(BoardFile)
            If line.StartsWith(key & "=") Then Return line.Substring(key.Length + 1)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Runs action, closes the message box that it opens and gives back its text.
    ''' </summary>
    Friend Function Answer(action As Action) As String
        Dim text As String = Nothing
        Dim closer As New Timer With {.Interval = 20}
        AddHandler closer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms
                    Dim field As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If field IsNot Nothing Then
                        text = field.GetValue(box)
                        box.Close()
                        Exit For
                    End If
                Next
            End Sub
        closer.Start()
        action()
        closer.Dispose()
        Message = text
        Return text
    End Function

    ''' <summary>
    ''' Plugs in a board file with these contents (none when Nothing), in a folder that also takes
    ''' the settings, and opens Form1 on it as the program does, with this setup saved.
    ''' </summary>
    Friend Function Open(Optional contents As String = "", Optional ddr As Integer = 1023, Optional adce As Integer = 0, Optional pwm As Integer = 0, Optional icp As Integer = 0) As Form1
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", folder)
        BoardFile = Path.Combine(folder, "board.txt")
        Environment.SetEnvironmentVariable("ELBOARD", BoardFile)
        If contents IsNot Nothing Then File.WriteAllText(BoardFile, contents)
        Dim settings As WELRITRO.My.MySettings = WELRITRO.My.MySettings.Default
        settings.DDRdec = ddr
        settings.AdcEdec = adce
        settings.Pwmen = pwm
        settings.Icpen = icp
        settings.Save()
        settings.Reload()
        Dim form As New Form1()
        Answer(AddressOf form.Show)
        Return form
    End Function

    ''' <summary>
    ''' One tick of Form1's Timer1.
    ''' </summary>
    Friend Sub Tick(form As Form1)
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.Timer1, {EventArgs.Empty})
    End Sub

End Module
