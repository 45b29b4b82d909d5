''' <summary>
''' Clicks each preset button and checks both a slider and the file that Apply writes afterwards, so
''' a preset's values reach settings.cfg through the sliders. The last test points the working
''' directory at the data folder, so the defaults button finds the layer's own settings.cfg there.
''' </summary>
Public Class PresetTests
    <Fact>
    Public Sub GiveMeFpsShowsItsValuesThroughTheSliders()
        Using form = Start()
            ' ButtonLES sets foveate to 56, written as sqrt(0.56) = 0.748, and peripheral to 4,
            ' written as sqrt(0.04) = 0.2.
            Click(form.ButtonLES)
            Assert.Equal(56, form.HSFoveateResolution.Value)
            Assert.Equal("4", form.PRText.Text)
            Applied(form, "smoothen_focus_view_edges=0.2", "sharpen_focus_view=0.75", "horizontal_focus_section=0.3",
                    "vertical_focus_section=0.3", "focus_multiplier=0.748", "peripheral_multiplier=0.2", "vertical_focus_offset=-0.1", "turbo_mode=1")
        End Using
    End Sub

    <Fact>
    Public Sub TmsFavoriteShowsItsValuesThroughTheSliders()
        Using form = Start()
            ' ButtonHES sets peripheral to 5, and sqrt(0.05) = 0.2236 is written as 0.22.
            Click(form.ButtonHES)
            Assert.Equal(200, form.HSFoveateResolution.Value)
            Assert.Equal("5", form.PRText.Text)
            Applied(form, "smoothen_focus_view_edges=0.3", "sharpen_focus_view=0.8", "horizontal_focus_section=0.33",
                    "vertical_focus_section=0.32", "focus_multiplier=1.414", "peripheral_multiplier=0.22", "vertical_focus_offset=-0.1", "turbo_mode=1")
        End Using
    End Sub

    <Fact>
    Public Sub QvDefaultsLoadsTheLayersOwnFile()
        Dim workingDirectory = Environment.CurrentDirectory
        Using form = Start()
            ' Program Files is empty under Mono, so the layer's file lies under the working directory.
            Environment.CurrentDirectory = Path.GetDirectoryName(SettingsPath())
            ' This is set before the defaults are loaded. The layer file below has no
            ' vertical_focus_section, so 40 is expected to stay.
            form.HSVerticalFocusSize.Value = 40
            Try
                ' With the layer not installed, a message says so and every value stays.
                Dim closer = MessageBoxCloser()
                Click(form.ButtonDefault)
                closer.Stop()
                ' The message box's title is read from the closer's Tag after the box has been
                ' closed.
                Assert.Equal("QuadViews Companion File Check", closer.Tag)
                Assert.Equal(70, form.HSFoveateSharpness.Value)
                Directory.CreateDirectory("OpenXR-Quad-Views-Foveated")
                ' Traced: the commented sharpen 0.5 still gives 50, 1.1 squares to 121, 0.6
                ' squares to 36, and an offset of 0 shows as "0".
                File.WriteAllText(Path.Combine("OpenXR-Quad-Views-Foveated", "settings.cfg"),
                    "# sharpen_focus_view=0.5" & vbCrLf &
                    "horizontal_focus_section=0.45" & vbCrLf &
                    "focus_multiplier=1.1" & vbCrLf &
                    "peripheral_multiplier=0.6" & vbCrLf &
                    "debug_focus_view=1" & vbCrLf &
                    "vertical_focus_offset=0")
                Click(form.ButtonDefault)
            Finally
                ' The working directory is process-wide, so it is restored in Finally.
                Environment.CurrentDirectory = workingDirectory
            End Try
            Assert.Equal(50, form.HSFoveateSharpness.Value)
            Assert.Equal(45, form.HSHorizontalFocusSize.Value)
            Assert.Equal(121, form.HSFoveateResolution.Value)
            Assert.Equal(36, form.HSPeripheralResolution.Value)
            Assert.Equal("0", form.VFOText.Text)
            Assert.True(form.CBDebugFocusView.Checked)
            Assert.Equal(40, form.HSVerticalFocusSize.Value)
        End Using
    End Sub
End Class
