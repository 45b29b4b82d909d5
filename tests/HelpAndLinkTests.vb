''' <summary>
''' Checks the hover help and the two link labels of Form1 by raising their protected mouse handlers
''' through Harness.Raise instead of moving a real pointer. Links are checked without a browser. A
''' stubs folder is put ahead of PATH, and EXPLORER_LOG names a file where each opened address is
''' expected to appear as one line.
''' </summary>
Public Class HelpAndLinkTests
    <Fact>
    Public Sub EachInfoIconAndTheLogoHasItsToolTip()
        Using form = Start()
            ' Only the start of each tip is compared, through Assert.StartsWith.
            Dim tips As New Dictionary(Of Control, String) From {
                {form.HFSinf, "Expresses the horizontal size"}, {form.VFSinf, "Expresses the vertical size"},
                {form.VFOinf, "This can be used if you prefer"}, {form.FRinf, "Controls the resolution of the foveated region."},
                {form.PRinf, "Controls the resolution of the peripheral region."}, {form.FSinf, "Controls the sharpeness"},
                {form.TTinf, "Controls the thickness"}, {form.EGinf, "Enables a pair of purple dots"},
                {form.FVinf, "Renders only the foveat region"}, {form.TMLogo, "Developed by IxviVex"}}
            For Each tip In tips
                Raise(tip.Key, "OnMouseHover", EventArgs.Empty)
                Assert.StartsWith(tip.Value, form.ToolTip1.GetToolTip(tip.Key))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub EachLinkHandsItsAddressToExplorer()
        Dim log = Path.GetTempFileName()
        Dim searchPath = Environment.GetEnvironmentVariable("PATH")
        Dim stubs = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs"))
        ' Prepending the stubs folder makes the stub be found before any other program of the same
        ' name on the search path.
        Environment.SetEnvironmentVariable("PATH", stubs & Path.PathSeparator & searchPath)
        Environment.SetEnvironmentVariable("EXPLORER_LOG", log)
        Try
            Using form = Start()
                For Each link In {form.Label14, form.Label16}
                    Raise(link, "OnMouseHover", EventArgs.Empty)
                    ' The hand cursor is set on the form itself, not on the label, and leaving the
                    ' label restores the default cursor.
                    Assert.Equal(Cursors.Hand, form.Cursor)
                    Raise(link, "OnMouseLeave", EventArgs.Empty)
                    Assert.Equal(Cursors.Default, form.Cursor)
                Next
                Click(form.Label14)
                ' Opening a link runs another process, so the test polls for up to ten seconds for
                ' the log to grow. SpinUntil's result is not asserted, so a timeout shows up as a
                ' failure of the final comparison.
                Threading.SpinWait.SpinUntil(Function() File.ReadAllLines(log).Length = 1, 10000)
                Click(form.Label16)
                Threading.SpinWait.SpinUntil(Function() File.ReadAllLines(log).Length = 2, 10000)
            End Using
            Assert.Equal({"https://github.com/mbucchia/Quad-Views-Foveated/wiki", "https://github.com/IxviVex/QuadViewsCompanion"}, File.ReadAllLines(log))
        Finally
            ' PATH and EXPLORER_LOG are process-wide, so they are put back even when an assertion
            ' fails.
            Environment.SetEnvironmentVariable("PATH", searchPath)
            Environment.SetEnvironmentVariable("EXPLORER_LOG", Nothing)
        End Try
    End Sub
End Class
