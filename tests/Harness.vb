''' <summary>
''' Starts Form1 as the program does, with local application data in a fresh folder, and acts on
''' its controls as a user does.
''' </summary>
Public Module Harness
    Public Const Header As String = "# QuadViews configuration file created using IxviVex's QuadViews Companion App."

    Public Function SettingsPath() As String
        Return Path.Combine(Environment.GetEnvironmentVariable("XDG_DATA_HOME"), "Quad-Views-Foveated", "settings.cfg")
    End Function

    ''' <summary>Writes settings.cfg first when given its text, then shows Form1 so that its Load runs.</summary>
    Public Function Start(Optional settings As String = Nothing) As Form1
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()))
        If settings IsNot Nothing Then
            Directory.CreateDirectory(Path.GetDirectoryName(SettingsPath()))
            File.WriteAllText(SettingsPath(), settings)
        End If
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    Public Sub Raise(control As Control, handler As String, e As EventArgs)
        GetType(Control).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {e})
    End Sub

    Public Sub Click(control As Control)
        Raise(control, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
    End Sub

    ''' <summary>
    ''' Starts a timer on this thread that closes every window but Form1, since a message box is
    ''' modal. Its Tag keeps the title of the last one closed.
    ''' </summary>
    Public Function MessageBoxCloser() As Timer
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                        If TypeOf open IsNot Form1 Then closer.Tag = open.Text : open.Close()
                                    Next
                                End Sub
        closer.Start()
        Return closer
    End Function

    ''' <summary>Clicks Apply and checks that settings.cfg holds each expected line.</summary>
    Public Function Applied(form As Form1, ParamArray expected As String()) As String()
        Click(form.ButtonApply)
        Dim lines = File.ReadAllLines(SettingsPath())
        For Each line In expected
            Assert.Contains(line, lines)
        Next
        Return lines
    End Function
End Module
