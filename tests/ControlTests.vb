''' <summary>
''' Drives each slider and check box of Form1 as a user would, then reads the label beside it and
''' the settings.cfg that Apply writes. Sliders hold whole numbers. Apply writes the percentage
''' sliders as value/100, and the two resolution sliders as the square root of value/100, so 200
''' becomes 1.414 and 30 becomes 0.55. Every test goes through Start, which points local data at a
''' fresh folder, and Applied, which clicks Apply and then reads the file back.
''' </summary>
Public Class ControlTests
    <Fact>
    Public Sub FocalSpotSlidersSetTheirLabelsAndFields()
        Using form = Start()
            form.HSHorizontalFocusSize.Value = 50
            form.HSVerticalFocusSize.Value = 45
            form.HSVerticalFocusOffset.Value = -25
            Assert.Equal("50", form.HFSText.Text)
            Assert.Equal("45", form.VFSText.Text)
            Assert.Equal("-25", form.VFOText.Text)
            Assert.True(form.ButtonApply.Enabled)
            ' Each percentage slider is written divided by 100, so 50 gives 0.5 and -25 gives
            ' -0.25.
            Applied(form, "horizontal_focus_section=0.5", "vertical_focus_section=0.45", "vertical_focus_offset=-0.25")
        End Using
    End Sub

    <Fact>
    Public Sub ResolutionAndSharpnessSlidersStoreTheirFields()
        Using form = Start()
            form.HSFoveateResolution.Value = 200
            form.HSPeripheralResolution.Value = 30
            form.HSFoveateSharpness.Value = 85
            form.HSTransitionThickness.Value = 15
            Assert.Equal("200", form.FRText.Text)
            Assert.Equal("30", form.PRText.Text)
            Assert.Equal("85", form.FSText.Text)
            Assert.Equal("15", form.TTText.Text)
            Assert.True(form.ButtonApply.Enabled)
            Applied(form, "focus_multiplier=1.414", "peripheral_multiplier=0.55", "sharpen_focus_view=0.85", "smoothen_focus_view_edges=0.15")
        End Using
    End Sub

    <Fact>
    Public Sub FoveateIsNeverLeftBelowPeripheral()
        Using form = Start()
            form.HSFoveateResolution.Value = 60
            form.HSPeripheralResolution.Value = 90
            ' Peripheral cannot rise above foveate: asking for 90 while foveate is 60 leaves it at
            ' 60.
            Assert.Equal(60, form.HSPeripheralResolution.Value)
            form.HSFoveateResolution.Value = 50
            ' The clamp works in both directions: lowering foveate to 50 under a peripheral of 60
            ' is refused, and foveate stays at 60.
            Assert.Equal(60, form.HSFoveateResolution.Value)
            Assert.Equal("60", form.FRText.Text)
            ' With both sliders at 60, sqrt(0.6) = 0.7746 is written with three decimals for focus
            ' and two for peripheral.
            Applied(form, "focus_multiplier=0.775", "peripheral_multiplier=0.77")
        End Using
    End Sub

    <Fact>
    Public Sub SwitchesSetTheirFields()
        Using form = Start()
            form.CBTurbo.Checked = False
            Assert.True(form.ButtonApply.Enabled)
            form.CBDebugEyeGaze.Checked = True
            form.CBDebugFocusView.Checked = True
            Dim lines = Applied(form, "debug_eye_gaze=1", "debug_focus_view=1")
            ' With turbo unchecked, no turbo_mode=1 line is left anywhere in the file.
            Assert.DoesNotContain("turbo_mode=1", lines)
        End Using
    End Sub

    <Fact>
    Public Sub ApplyRewritesEverySection()
        Using form = Start()
            form.HSHorizontalFocusSize.Value = 40
            form.HSFoveateResolution.Value = 121
            Dim lines = Applied(form, "horizontal_fixed_section=0.4", "vertical_fixed_offset=-0.1")
            ' Apply disables itself once the file is written and stays off until the next change.
            Assert.False(form.ButtonApply.Enabled)
            Assert.Equal(Header, lines(0))
            ' The common section, then Oculus, Varjo, Pimax, PimaxXR and Windows Mixed Reality.
            Assert.Equal(6, lines.Count(Function(l) l = "focus_multiplier=1.1"))
            Assert.Equal(5, lines.Count(Function(l) l = "horizontal_focus_section=0.4"))
            ' By default the file holds exactly three turbo_mode lines: the first is on and the
            ' other two are off.
            Assert.Equal({"turbo_mode=1", "turbo_mode=0", "turbo_mode=0"}, lines.Where(Function(l) l.StartsWith("turbo_mode")))
            Assert.Equal("turbo_mode=0", lines(Array.IndexOf(lines, "[SteamVR]") + 2))

            ' With the file deleted, Apply writes a complete new one from the form's state, so the
            ' earlier 1.1 is still there.
            File.Delete(SettingsPath())
            form.CBDebugEyeGaze.Checked = True
            Applied(form, Header, "debug_eye_gaze=1", "focus_multiplier=1.1")
        End Using
    End Sub
End Class
