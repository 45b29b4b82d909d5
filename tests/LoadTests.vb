<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Settings paths come from XDG_DATA_HOME, which Start rewrites for the whole process; this is why
''' the assembly turns off parallel tests.
''' </summary>
Public Class LoadTests
    <Fact>
    Public Sub FirstStartWritesTheTemplateAndShowsIt()
        Using form = Start()
            ' With no settings.cfg present, Load writes the template first and then reads it back
            ' into the controls.
            Dim lines = File.ReadAllLines(SettingsPath())
            Assert.Equal(Header, lines(0))
            Assert.Equal("peripheral_multiplier=0.5", lines(Array.IndexOf(lines, "vertical_fixed_section=0.35") + 1))
            ' The template's peripheral_multiplier=0.5 squares to 25, away from the slider's own 50.
            Assert.Equal(25, form.HSPeripheralResolution.Value)
            Assert.Equal("25", form.PRText.Text)
            Assert.Equal(100, form.HSFoveateResolution.Value)
            Assert.True(form.CBTurbo.Checked)
            ' Loading alone leaves Apply disabled; only a change enables it.
            Assert.False(form.ButtonApply.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub LoadShowsTheSavedValues()
        ' Traced through the sliders: 0,3 written with a comma gives 30, the commented "#
        ' sharpen_focus_view=0.9" is still read as 90, and focus_multiplier 1.2 squares to 1.44,
        ' giving 144.
        Using form = Start(Header & vbCrLf &
                "smoothen_focus_view_edges=0,3" & vbCrLf &
                "# sharpen_focus_view=0.9" & vbCrLf &
                "turbo_mode=0" & vbCrLf &
                "[Oculus]" & vbCrLf &
                "horizontal_focus_section=0.4" & vbCrLf &
                "focus_multiplier=1.2" & vbCrLf &
                "debug_eye_gaze=1" & vbCrLf &
                "[Varjo]" & vbCrLf &
                "horizontal_focus_section=0.6" & vbCrLf &
                "turbo_mode=1")
            Assert.Equal(30, form.HSTransitionThickness.Value)
            Assert.Equal("30", form.TTText.Text)
            Assert.Equal(90, form.HSFoveateSharpness.Value)
            ' Of the two horizontal_focus_section lines, the later 0.6 is the one shown. The Varjo
            ' turbo_mode=1 does not replace the earlier turbo_mode=0.
            Assert.Equal(60, form.HSHorizontalFocusSize.Value)
            Assert.Equal("60", form.HFSText.Text)
            Assert.Equal(144, form.HSFoveateResolution.Value)
            Assert.False(form.CBTurbo.Checked)
            Assert.True(form.CBDebugEyeGaze.Checked)
            Assert.False(form.CBDebugFocusView.Checked)
            Assert.False(form.ButtonApply.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub OutOfRangeAndNonNumericValuesFallBackToTheSliderDefaults()
        ' Each value here is out of its slider's range or is not a number, so each slider keeps
        ' its default. For example, focus 2 squares to 400 and peripheral 0.05 squares to 0.25.
        Using form = Start(Header & vbCrLf &
                "smoothen_focus_view_edges=0.9" & vbCrLf &
                "sharpen_focus_view=-1" & vbCrLf &
                "horizontal_focus_section=abc" & vbCrLf &
                "vertical_focus_section=0.95" & vbCrLf &
                "focus_multiplier=2" & vbCrLf &
                "peripheral_multiplier=0.05" & vbCrLf &
                "vertical_focus_offset=0.6")
            Assert.Equal(20, form.HSTransitionThickness.Value)
            Assert.Equal(70, form.HSFoveateSharpness.Value)
            Assert.Equal(35, form.HSHorizontalFocusSize.Value)
            Assert.Equal(35, form.HSVerticalFocusSize.Value)
            Assert.Equal(100, form.HSFoveateResolution.Value)
            Assert.Equal(50, form.HSPeripheralResolution.Value)
            Assert.Equal(-10, form.HSVerticalFocusOffset.Value)
        End Using
    End Sub

    <Fact>
    Public Sub AnOlderFileIsRenamedAndReplacedByTheTemplate()
        Dim old = "smoothen_focus_view_edges=0.4" & vbCrLf & "turbo_mode=0" & vbCrLf
        ' Load shows a modal message box for the old file, so the closer must be started before
        ' Start and is stopped once Start returns.
        Dim closer = MessageBoxCloser()
        ' Dropping the first two characters of the header is what marks the file as an older one.
        Using form = Start(Header.Substring(2) & vbCrLf & old)
            closer.Stop()
            Dim folder = Path.GetDirectoryName(SettingsPath())
            Dim renamed = Directory.GetFiles(folder, "settings*.cfg").Single(Function(f) f <> SettingsPath())
            ' The old file keeps its exact text under another settings*.cfg name.
            Assert.Equal(Header.Substring(2) & vbCrLf & old, File.ReadAllText(renamed))
            Dim lines = File.ReadAllLines(SettingsPath())
            Assert.Equal(Header, lines(0))
            Assert.Equal("peripheral_multiplier=0.5", lines(Array.IndexOf(lines, "vertical_fixed_section=0.35") + 1))
            ' The old smoothen value of 0.4 is not read: thickness shows the template's 20, and
            ' turbo is back on.
            Assert.Equal(20, form.HSTransitionThickness.Value)
            Assert.True(form.CBTurbo.Checked)
            Assert.False(form.ButtonApply.Enabled)
        End Using
    End Sub
End Class
