' Edits a key=value settings file for a foveated-rendering layer through sliders and check boxes
' on one form. On load it makes sure the per-user folder and file exist. It replaces a file whose
' first line is not the app's header with freshly generated defaults, then scans every line into
' the form-level fields and pushes them onto the controls. Each control's change handler writes
' back into the same fields and enables Apply, which regenerates the whole file from those fields.
' The preset and defaults buttons only change fields and call Populate_Controls, so nothing
' reaches disk until Apply is clicked.
Imports System.IO
Imports System.Text

Public Class Form1
    ''' <summary>
    ''' Form-wide settings shared by the loader, the control handlers, the presets and the file
    ''' writer. Most fractions map to a slider position of 100 times their value, so 0.2 is position
    ''' 20. The two multipliers are the exception: they map through their square.
    ''' </summary>
    Dim smoothen_focus_view_edges As Double = 0.2
    Dim sharpen_focus_view As Double = 0.7
    ''' <summary>
    ''' A 1 or 0 flag, like the two debug fields; Populate_Controls treats anything other than 1 as
    ''' unchecked.
    ''' </summary>
    Dim turbo_mode As Integer = 1
    ''' <summary>
    ''' Set once the first turbo_mode line of a file has been read, so later lines skip
    ''' turbo_mode. QV Defaults resets it before reading the layer's file.
    ''' </summary>
    Dim turbo_mode_read As Integer = 0
    ''' <summary>
    ''' Becomes 1 once the header line has been seen in the existing file. If the first line read is
    ''' not the header, this is still 0 when that line is tested, and the file is replaced.
    ''' </summary>
    Dim tally_read As Integer = 0
    ''' <summary>
    ''' Keeps the rename and rewrite to at most once per load, because the loop goes on over the old
    ''' lines after the file has been replaced.
    ''' </summary>
    Dim fileformatreplaced As Integer = 0
    ''' <summary>
    ''' The section sizes also feed the *_fixed_section keys that the writer emits. Those keys never
    ''' come back in, because their names do not contain the *_focus_section text the loader
    ''' searches for.
    ''' </summary>
    Dim horizontal_focus_section As Double = 0.35
    Dim vertical_focus_section As Double = 0.35
    Dim peripheral_multiplier As Double = 0.5
    Dim focus_multiplier As Double = 1
    Dim debug_eye_gaze As Integer = 0
    Dim debug_focus_view As Integer = 0
    ''' <summary>
    ''' Slider position is this value times 100, so -0.1 is -10. It is written to the fixed-offset
    ''' key and to two later sections.
    ''' </summary>
    Dim vertical_focus_offset As Double = -0.1
    ''' <summary>
    ''' Per-user local application data folder, the parent of the editable settings file.
    ''' </summary>
    Dim appData As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
    ''' <summary>
    ''' Program Files folder, under which the layer's own installed settings file is looked for.
    ''' </summary>
    Dim progData As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
    ''' <summary>
    ''' Backslashes are doubled in every path built here. The message boxes turn them back into
    ''' single ones before showing a path to the user.
    ''' </summary>
    Dim fullappData As String = Replace(Path.Combine(appData, "Quad-Views-Foveated"), "\", "\\")
    Dim PrePath As String = Replace(Path.Combine(appData, "Quad-Views-Foveated", "settings.cfg"), "\", "\\")
    Dim todaysdate As String = String.Format("{0:dd/MM/yyyy}", Date.Now)
    ''' <summary>
    ''' Current date and time as text in the current culture, with slashes, colons and spaces
    ''' removed. The result is a suffix that changes every second, used for the backup file name.
    ''' </summary>
    Dim filenameadd As String = Replace(Replace(Replace(Date.Now, "/", ""), ":", ""), " ", "")
    ''' <summary>
    ''' Backup name that an unrecognised settings file is renamed to before a new one takes its
    ''' place.
    ''' </summary>
    Dim NewPath As String = Replace(Path.Combine(appData, "Quad-Views-Foveated", "settings" & filenameadd & ".cfg"), "\", "\\")
    ''' <summary>
    ''' The layer's installed settings file, read only by ButtonDefault and never written.
    ''' </summary>
    Dim MBucchiaPath As String = Replace(Path.Combine(progData, "OpenXR-Quad-Views-Foveated", "settings.cfg"), "\", "\\")

    ''' <summary>
    ''' Order matters here. The folder must exist before the file is created, and the file must be
    ''' in the app's format before it is parsed. Apply is disabled only after Populate_Controls,
    ''' whose slider and check-box changes fire handlers that enable it.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' CreateDirectory also creates any missing parent folders, so only this one check is
        ' needed.
        If Not Directory.Exists(fullappData) Then Directory.CreateDirectory(fullappData)


        ' With no file yet, a complete default file is written: header line, common settings,
        ' fixed-section settings and per-headset sections. It is then parsed by the loop below
        ' like any existing file.
        If Not File.Exists(PrePath) Then
            Dim fs As FileStream = File.Create(PrePath)
            ' Replacing commas keeps decimals dot-separated when the culture formats doubles with
            ' a comma, so 0,35 becomes 0.35. The fixed-section keys take the focus fields, which
            ' still hold their initial values at this point, but for peripheral_multiplier: the
            ' designer sets its slider while the foveate one is still 0, and the clamp steps it down.
            Dim l As Byte() = New UTF8Encoding(True).GetBytes("# QuadViews configuration file created using IxviVex's QuadViews Companion App." & vbCrLf & vbCrLf &
                "# Common settings for all headsets (unless overriden below)." & vbCrLf &
                "smoothen_focus_view_edges=" & "0.2" & vbCrLf &
                "sharpen_focus_view=" & "0.7" & vbCrLf &
                "turbo_mode=" & "1" & vbCrLf & vbCrLf &
                "# Fixed Foveated rendering settings for fallback when eye tracker is not available (Pimax Crystal Light)." & vbCrLf &
                "horizontal_fixed_section=" & Replace(horizontal_focus_section, ",", ".") & vbCrLf &
                "vertical_fixed_section=" & Replace(vertical_focus_section, ",", ".") & vbCrLf &
                "peripheral_multiplier=" & "0.5" & vbCrLf &
                "focus_multiplier=" & Replace(focus_multiplier, ",", ".") & vbCrLf &
                "debug_eye_gaze=" & debug_eye_gaze & vbCrLf &
                "debug_focus_view=" & debug_focus_view & vbCrLf &
                "vertical_fixed_offset=" & "-0.3" & vbCrLf &
                vbCrLf &
                "[Oculus]" & vbCrLf &
                "horizontal_focus_section=" & "0.35" & vbCrLf &
                "vertical_focus_section=" & "0.35" & vbCrLf &
                "peripheral_multiplier=" & "0.5" & vbCrLf &
                "focus_multiplier=" & "1" & vbCrLf &
                "debug_eye_gaze=" & "0" & vbCrLf &
                "debug_focus_view=" & "0" & vbCrLf &
                "vertical_fixed_offset=" & "-0.3" & vbCrLf &
                vbCrLf &
                "[Varjo]" & vbCrLf &
                "horizontal_focus_section=" & "0.35" & vbCrLf &
                "vertical_focus_section=" & "0.35" & vbCrLf &
                "peripheral_multiplier=" & "0.5" & vbCrLf &
                "focus_multiplier=" & "1" & vbCrLf &
                "debug_eye_gaze=" & "0" & vbCrLf &
                "debug_focus_view=" & "0" & vbCrLf &
                "# Turbo mode is incompatible with Varjo's deferred swapchain release. Use OpenXR Toolkit Turbo instead." & vbCrLf &
                "turbo_mode=" & "0" & vbCrLf & vbCrLf &
                "[Pimax]" & vbCrLf &
                "# Dynamic Foveated Rendering settings (for Crystal using Pimax OpenXR)" & vbCrLf &
                "horizontal_focus_section=" & "0.35" & vbCrLf &
                "vertical_focus_section=" & "0.35" & vbCrLf &
                "peripheral_multiplier=" & "0.5" & vbCrLf &
                "focus_multiplier=" & "1" & vbCrLf &
                "debug_eye_gaze=" & "0" & vbCrLf &
                "debug_focus_view=" & "0" & vbCrLf & vbCrLf &
                "[PimaxXR]" & vbCrLf &
                "# Dynamic Foveated Rendering settings (for Crystal using PimaxXR)" & vbCrLf &
                "horizontal_focus_section=" & "0.35" & vbCrLf &
                "vertical_focus_section=" & "0.35" & vbCrLf &
                "peripheral_multiplier=" & "0.5" & vbCrLf &
                "focus_multiplier=" & "1" & vbCrLf &
                "debug_eye_gaze=" & "0" & vbCrLf &
                "debug_focus_view=" & "0" & vbCrLf & vbCrLf &
                "[Windows Mixed Reality]" & vbCrLf &
                "# Dynamic Foveated Rendering settings (for G2 Omnicept Edition)" & vbCrLf &
                "horizontal_focus_section=" & "0.35" & vbCrLf &
                "vertical_focus_section=" & "0.35" & vbCrLf &
                "peripheral_multiplier=" & "0.5" & vbCrLf &
                "focus_multiplier=" & "1" & vbCrLf &
                "debug_eye_gaze=" & "0" & vbCrLf &
                "debug_focus_view=" & "0" & vbCrLf & vbCrLf &
                "[SteamVR]" & vbCrLf &
                "# Turbo Mode causes unexplained errors with SteamVR." & vbCrLf &
                "turbo_mode=" & "0" & vbCrLf & vbCrLf &
                "[app:DCS World]" & vbCrLf &
                "# The settings are specific to the app DCS World" & vbCrLf &
                "vertical_focus_offset=" & "-0.1" & vbCrLf &
                "vertical_fixed_offset=" & "-0.3")
            ' The whole byte array is written in one call. Close flushes it before ReadAllLines
            ' opens the file again further down.
            fs.Write(l, 0, l.Length)
            fs.Close()
        Else

            ' All lines are read into memory first, so renaming and recreating the file inside the
            ' loop does not disturb the iteration. An empty file gives no iterations and is kept
            ' as it is.
            Dim prelines As String() = File.ReadAllLines(PrePath)

            For i As Integer = 0 To prelines.Length - 1
                Dim line As String = prelines(i)

                ' InStr is 1-based and returns 0 when the text is absent, so > 0 means the header
                ' text occurs anywhere in the line. Example: with the header on the first line,
                ' tally_read becomes 1 before any other line is tested and the file is kept. With
                ' any other first line, that line triggers the replacement at once.
                If InStr(line, "# QuadViews configuration file created using IxviVex's QuadViews Companion App.") > 0 Then
                    tally_read = 1
                Else
                    If tally_read <> 1 Then
                        If fileformatreplaced = 0 Then
                            ' The old file is moved to the time-stamped name before a new one is
                            ' created at PrePath, so the user's earlier settings stay on disk. The
                            ' message box then shows where they went.
                            Rename(PrePath, NewPath)
                            MsgBox("Your previous settings.cfg file was of a format that could cause incompatibility issues, and has been renamed to preserve it:" & vbCrLf & vbCrLf & Replace(NewPath, "\\", "\") & vbCrLf & vbCrLf & "setting.cfg now has an updated format.", MsgBoxStyle.OkCancel, "QuadViews Companion File Check")
                            ' Regenerates default content like the new-file branch, built from the
                            ' same initial field values.
                            Dim fs As FileStream = File.Create(PrePath)
                            Dim l As Byte() = New UTF8Encoding(True).GetBytes("# QuadViews configuration file created using IxviVex's QuadViews Companion App." & vbCrLf & vbCrLf &
                "# Common settings for all headsets (unless overriden below)." & vbCrLf &
                "smoothen_focus_view_edges=" & "0.2" & vbCrLf &
                "sharpen_focus_view=" & "0.7" & vbCrLf &
                "turbo_mode=" & "1" & vbCrLf & vbCrLf &
                "# Fixed Foveated rendering settings for fallback when eye tracker is not available (Pimax Crystal Light)." & vbCrLf &
                "horizontal_fixed_section=" & Replace(horizontal_focus_section, ",", ".") & vbCrLf &
                "vertical_fixed_section=" & Replace(vertical_focus_section, ",", ".") & vbCrLf &
                "peripheral_multiplier=" & "0.5" & vbCrLf &
                "focus_multiplier=" & Replace(focus_multiplier, ",", ".") & vbCrLf &
                "debug_eye_gaze=" & debug_eye_gaze & vbCrLf &
                "debug_focus_view=" & debug_focus_view & vbCrLf &
                "vertical_fixed_offset=" & "-0.3" & vbCrLf &
                vbCrLf &
                "[Oculus]" & vbCrLf &
                "horizontal_focus_section=" & "0.35" & vbCrLf &
                "vertical_focus_section=" & "0.35" & vbCrLf &
                "peripheral_multiplier=" & "0.5" & vbCrLf &
                "focus_multiplier=" & "1" & vbCrLf &
                "debug_eye_gaze=" & "0" & vbCrLf &
                "debug_focus_view=" & "0" & vbCrLf &
                vbCrLf &
                "[Varjo]" & vbCrLf &
                "horizontal_focus_section=" & "0.35" & vbCrLf &
                "vertical_focus_section=" & "0.35" & vbCrLf &
                "peripheral_multiplier=" & "0.5" & vbCrLf &
                "focus_multiplier=" & "1" & vbCrLf &
                "debug_eye_gaze=" & "0" & vbCrLf &
                "debug_focus_view=" & "0" & vbCrLf &
                "# Turbo mode is incompatible with Varjo's deferred swapchain release. Use OpenXR Toolkit Turbo instead." & vbCrLf &
                "turbo_mode=" & "0" & vbCrLf & vbCrLf &
                "[Pimax]" & vbCrLf &
                "# Dynamic Foveated Rendering settings (for Crystal using Pimax OpenXR)" & vbCrLf &
                "horizontal_focus_section=" & "0.35" & vbCrLf &
                "vertical_focus_section=" & "0.35" & vbCrLf &
                "peripheral_multiplier=" & "0.5" & vbCrLf &
                "focus_multiplier=" & "1" & vbCrLf &
                "debug_eye_gaze=" & "0" & vbCrLf &
                "debug_focus_view=" & "0" & vbCrLf & vbCrLf &
                "[PimaxXR]" & vbCrLf &
                "# Dynamic Foveated Rendering settings (for Crystal using PimaxXR)" & vbCrLf &
                "horizontal_focus_section=" & "0.35" & vbCrLf &
                "vertical_focus_section=" & "0.35" & vbCrLf &
                "peripheral_multiplier=" & "0.5" & vbCrLf &
                "focus_multiplier=" & "1" & vbCrLf &
                "debug_eye_gaze=" & "0" & vbCrLf &
                "debug_focus_view=" & "0" & vbCrLf &
                vbCrLf &
                "[Windows Mixed Reality]" & vbCrLf &
                "# Dynamic Foveated Rendering settings (for G2 Omnicept Edition)" & vbCrLf &
                "horizontal_focus_section=" & "0.35" & vbCrLf &
                "vertical_focus_section=" & "0.35" & vbCrLf &
                "peripheral_multiplier=" & "0.5" & vbCrLf &
                "focus_multiplier=" & "1" & vbCrLf &
                "debug_eye_gaze=" & "0" & vbCrLf &
                "debug_focus_view=" & "0" & vbCrLf &
                vbCrLf &
                "[SteamVR]" & vbCrLf &
                "# Turbo Mode causes unexplained errors with SteamVR." & vbCrLf &
                "turbo_mode=" & "0" & vbCrLf &
                vbCrLf &
                "[app:DCS World]" & vbCrLf &
                "# The settings are specific to the app DCS World" & vbCrLf &
                "vertical_focus_offset=" & "-0.1" & vbCrLf &
                "vertical_fixed_offset=" & "-0.3")
                            ' Close releases the new file before the parse loop below reads it.
                            fs.Write(l, 0, l.Length)
                            fs.Close()
                            ' Blocks any further rename on later lines of the old file's array.
                            fileformatreplaced = 1
                        End If
                    End If
                End If
            Next
        End If

        ' Every line is tested against every key by substring, so a key matches in any section.
        ' For all keys except turbo_mode, the last matching line in the file wins. Example: with
        ' peripheral_multiplier=0.5 in the common part and 0.3 in the last section that has it,
        ' the loaded value is 0.3.
        Dim lines As String() = File.ReadAllLines(PrePath)
        For Each line As String In lines

            If InStr(line, "smoothen_focus_view_edges") > 0 Then
                ' Uncommenting first lets a '# key=' line supply a value too. The comma swap
                ' matters because Val reads only a dot as the decimal point and stops at the first
                ' character it cannot use, so 0,2 would load as 0.
                line = Replace(line, "# smoothen_focus_view_edges=", "smoothen_focus_view_edges=")
                line = Replace(line, ",", ".")
                ' Val returns 0 when no number leads the text. Populate_Controls replaces values
                ' outside each slider's range with its default position.
                smoothen_focus_view_edges = Val(Replace(line, "smoothen_focus_view_edges=", ""))
            End If

            If InStr(line, "sharpen_focus_view") > 0 Then
                line = Replace(line, "# sharpen_focus_view=", "sharpen_focus_view=")
                line = Replace(line, ",", ".")
                sharpen_focus_view = Val(Replace(line, "sharpen_focus_view=", ""))
            End If

            ' Only the first matching line counts. In files written by this form that line is the
            ' common setting, so later section lines that pin turbo_mode to 0 are skipped. The
            ' text is converted to Integer implicitly rather than with Val, so whatever follows
            ' the key must be a whole number.
            If InStr(line, "turbo_mode") > 0 And turbo_mode_read = 0 Then
                line = Replace(line, "# turbo_mode=", "turbo_mode=")
                line = Replace(line, ",", ".")
                turbo_mode = Replace(line, "turbo_mode=", "")
                turbo_mode_read = 1
            End If

            ' Lines with horizontal_fixed_section do not contain this text, so only the
            ' per-section keys set the field.
            If InStr(line, "horizontal_focus_section") > 0 Then
                line = Replace(line, "# horizontal_focus_section=", "horizontal_focus_section=")
                line = Replace(line, ",", ".")
                horizontal_focus_section = Val(Replace(line, "horizontal_focus_section=", ""))
            End If

            ' As with the horizontal key, the vertical_fixed_section line is not matched.
            If InStr(line, "vertical_focus_section") > 0 Then
                line = Replace(line, "# vertical_focus_section=", "vertical_focus_section=")
                line = Replace(line, ",", ".")
                vertical_focus_section = Val(Replace(line, "vertical_focus_section=", ""))
            End If

            ' Each section repeats this key, so the value from the last section that has it ends
            ' up in the field.
            If InStr(line, "peripheral_multiplier") > 0 Then
                line = Replace(line, "# peripheral_multiplier=", "peripheral_multiplier=")
                line = Replace(line, ",", ".")
                peripheral_multiplier = Val(Replace(line, "peripheral_multiplier=", ""))
            End If

            ' peripheral_multiplier lines do not contain this text, so the two multiplier keys
            ' never cross-match.
            If InStr(line, "focus_multiplier") > 0 Then
                line = Replace(line, "# focus_multiplier=", "focus_multiplier=")
                line = Replace(line, ",", ".")
                focus_multiplier = Val(Replace(line, "focus_multiplier=", ""))
            End If

            ' Converted implicitly to Integer, like turbo_mode. The debug keys are read from every
            ' section, and the last one wins.
            If InStr(line, "debug_eye_gaze") > 0 Then
                line = Replace(line, "# debug_eye_gaze=", "debug_eye_gaze=")
                line = Replace(line, ",", ".")
                debug_eye_gaze = Replace(line, "debug_eye_gaze=", "")
            End If

            If InStr(line, "debug_focus_view") > 0 Then
                line = Replace(line, "# debug_focus_view=", "debug_focus_view=")
                line = Replace(line, ",", ".")
                debug_focus_view = Replace(line, "debug_focus_view=", "")
            End If

            ' vertical_fixed_offset lines do not match this search, so only the per-section offset
            ' keys are loaded.
            If InStr(line, "vertical_focus_offset") > 0 Then
                line = Replace(line, "# vertical_focus_offset=", "vertical_focus_offset=")
                line = Replace(line, ",", ".")
                vertical_focus_offset = Val(Replace(line, "vertical_focus_offset=", ""))
            End If

        Next
        ' Pushes the loaded fields onto the controls. The handlers this fires recompute some
        ' fields from the slider positions.
        Populate_Controls()
        ' Leaves Apply disabled until the user actually changes something, undoing the enabling
        ' done by the handlers Populate_Controls fired.
        ButtonApply.Enabled = False
    End Sub
    ''' <summary>
    ''' Each range check matches the slider's Minimum and Maximum, so an out-of-range value falls
    ''' back to the default position instead of raising an error on assignment. Foveate resolution
    ''' is set before peripheral, so it is checked against the peripheral value still on screen,
    ''' and set again once peripheral holds its own value.
    ''' </summary>
    Public Sub Populate_Controls()

        ' Positions are the fraction times 100, converted to Integer with rounding. Assigning a
        ' different position fires that slider's ValueChanged, which recomputes the field from the
        ' position and enables Apply.
        If smoothen_focus_view_edges >= 0.01 And smoothen_focus_view_edges <= 0.5 Then
            HSTransitionThickness.Value = smoothen_focus_view_edges * 100
        Else
            HSTransitionThickness.Value = 20
        End If
        If sharpen_focus_view >= 0 And sharpen_focus_view <= 1 Then
            HSFoveateSharpness.Value = sharpen_focus_view * 100
        Else
            HSFoveateSharpness.Value = 70
        End If

        ' The check box's CheckedChanged fires only when its state flips, and it then sets
        ' turbo_mode back to 1 or 0.
        If turbo_mode = 1 Then
            CBTurbo.Checked = True
        Else
            CBTurbo.Checked = False
        End If

        ' Range 0.1 to 0.9 gives positions 10 to 90. Outside it, the position falls back to 35.
        If horizontal_focus_section >= 0.1 And horizontal_focus_section <= 0.9 Then
            HSHorizontalFocusSize.Value = horizontal_focus_section * 100
        Else
            HSHorizontalFocusSize.Value = 35
        End If

        If vertical_focus_section >= 0.1 And vertical_focus_section <= 0.9 Then
            HSVerticalFocusSize.Value = vertical_focus_section * 100
        Else
            HSVerticalFocusSize.Value = 35
        End If


        ' 100 is the position for a multiplier of 1, used when the loaded value is outside 0.71 to
        ' 1.73.
        Dim foveate As Integer = 100
        If focus_multiplier >= 0.71 And focus_multiplier <= 1.73 Then
            ' Inverse of the square root taken in the slider handler. 1.414 gives 199.94, which
            ' the Integer conversion rounds to 200. The accepted range 0.71 to 1.73 squares to 50
            ' and 299, inside the slider's 50 to 300.
            foveate = focus_multiplier * focus_multiplier * 100
        End If
        ' Example: with the peripheral slider at 60 and foveate set to 50, the foveate handler
        ' steps it up to 60. The second assignment below puts 50 back once peripheral holds a
        ' value of 50 or less.
        HSFoveateResolution.Value = foveate

        If peripheral_multiplier >= 0.1 And peripheral_multiplier <= 0.99 Then
            ' Squared like the focus value: 0.5 becomes 25, and the handler's square root turns 25
            ' back into 0.5. The accepted 0.1 to 0.99 gives positions 1 to 98.
            HSPeripheralResolution.Value = peripheral_multiplier * peripheral_multiplier * 100
        Else
            HSPeripheralResolution.Value = 50
        End If
        HSFoveateResolution.Value = foveate

        If vertical_focus_offset >= -0.5 And vertical_focus_offset <= 0.5 Then
            ' -0.5 to 0.5 becomes -50 to 50, and -10 is the fallback.
            HSVerticalFocusOffset.Value = vertical_focus_offset * 100
        Else
            HSVerticalFocusOffset.Value = -10
        End If

        ' The debug check boxes follow the same 1-means-checked rule as turbo_mode.
        If debug_eye_gaze = 1 Then
            CBDebugEyeGaze.Checked = True
        Else
            CBDebugEyeGaze.Checked = False
        End If

        If debug_focus_view = 1 Then
            CBDebugFocusView.Checked = True
        Else
            CBDebugFocusView.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' The tooltip text is attached on each hover rather than once at start-up, so a label shows
    ''' its tip only after it has been hovered.
    ''' </summary>
    Private Sub HFSinf_MouseHover(sender As Object, e As EventArgs) Handles HFSinf.MouseHover
        ToolTip1.SetToolTip(HFSinf, "Expresses the horizontal size of the foveated region," & vbCrLf &
                "in percentage of the horizontal FOV of the headset." & vbCrLf &
                "Default is 35.")
    End Sub

    Private Sub VFSinf_MouseHover(sender As Object, e As EventArgs) Handles VFSinf.MouseHover
        ToolTip1.SetToolTip(VFSinf, "Expresses the vertical size of the foveated region," & vbCrLf &
                "in percentage of the vertical FOV of the headset." & vbCrLf &
                "Default is 35.")
    End Sub

    Private Sub VFOinf_MouseHover(sender As Object, e As EventArgs) Handles VFOinf.MouseHover
        ToolTip1.SetToolTip(VFOinf, "This can be used if you prefer the foveated region" & vbCrLf &
                "to be slightly higher or slightly lower than your gaze." & vbCrLf &
                "Positive values move the foveated region up from your eye gaze." & vbCrLf &
                "Default is -10")
    End Sub

    Private Sub FRinf_MouseHover(sender As Object, e As EventArgs) Handles FRinf.MouseHover
        ToolTip1.SetToolTip(FRinf, "Controls the resolution of the foveated region." & vbCrLf &
                "A value of 100 means full resolution." & vbCrLf &
                "A value above 100 may be used for supersampling." & vbCrLf &
                "Default is 100 for the foveated region.")
    End Sub

    Private Sub PRinf_MouseHover(sender As Object, e As EventArgs) Handles PRinf.MouseHover
        ToolTip1.SetToolTip(PRinf, "Controls the resolution of the peripheral region." & vbCrLf &
                "A value of 50 means that rendering will be at 50% quality of full resolution." & vbCrLf &
                "Default is 50 for the peripheral region.")
    End Sub

    Private Sub FSinf_MouseHover(sender As Object, e As EventArgs) Handles FSinf.MouseHover
        ToolTip1.SetToolTip(FSinf, "Controls the sharpeness of the foveated region," & vbCrLf &
                "where 0 is no sharpening and 100 is maximum sharpening." & vbCrLf &
                "Default is 70.")
    End Sub

    Private Sub TTinf_MouseHover(sender As Object, e As EventArgs) Handles TTinf.MouseHover
        ToolTip1.SetToolTip(TTinf, "Controls the thickness of the transition from the foveated to peripheral." & vbCrLf &
                "A value of 0 means no transition." & vbCrLf &
                "Default is 20")
    End Sub

    Private Sub EGinf_MouseHover(sender As Object, e As EventArgs) Handles EGinf.MouseHover
        ToolTip1.SetToolTip(EGinf, "Enables a pair of purple dots that" & vbCrLf &
                "indicate where your gaze currently is.")
    End Sub

    Private Sub FVinf_MouseHover(sender As Object, e As EventArgs) Handles FVinf.MouseHover
        ToolTip1.SetToolTip(FVinf, "Renders only the foveat region" & vbCrLf &
                "and leaves rest of screen black.")
    End Sub

    Private Sub TMLogo_MouseHover(sender As Object, e As EventArgs) Handles TMLogo.MouseHover
        ToolTip1.SetToolTip(TMLogo, "Developed by IxviVex to make using" & vbCrLf &
                "mbucchia's excellent QuadViews code" & vbCrLf &
                "easier to use for the DCS community.")
    End Sub

    ''' <summary>
    ''' Position 35 becomes 0.35, rounded to two places. The writer prints this field for both the
    ''' fixed and the per-section horizontal keys.
    ''' </summary>
    Private Sub HSHorizontalFocusSize_ValueChanged(sender As Object, e As EventArgs) Handles HSHorizontalFocusSize.ValueChanged
        HFSText.Text = HSHorizontalFocusSize.Value
        horizontal_focus_section = Math.Round((HSHorizontalFocusSize.Value / 100), 2)
        ButtonApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Same mapping for the vertical size: position 35 gives 0.35.
    ''' </summary>
    Private Sub HSVerticalFocusSize_ValueChanged(sender As Object, e As EventArgs) Handles HSVerticalFocusSize.ValueChanged
        VFSText.Text = HSVerticalFocusSize.Value
        vertical_focus_section = Math.Round((HSVerticalFocusSize.Value / 100), 2)
        ButtonApply.Enabled = True
    End Sub
    ''' <summary>
    ''' Negative positions give negative offsets, so -10 becomes -0.1.
    ''' </summary>
    Private Sub HSVerticalFocusOffset_ValueChanged(sender As Object, e As EventArgs) Handles HSVerticalFocusOffset.ValueChanged
        VFOText.Text = HSVerticalFocusOffset.Value
        vertical_focus_offset = Math.Round((HSVerticalFocusOffset.Value / 100), 2)
        ButtonApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Raising Value inside its own ValueChanged fires the event again. The step of 1 therefore
    ''' repeats until foveate is no lower than peripheral or reaches 300, and each nested call sets
    ''' the text and field from the newer position. Example: peripheral at 60 and foveate dragged to
    ''' 55 ends at 60.
    ''' </summary>
    Private Sub HSFoveateResolution_ValueChanged(sender As Object, e As EventArgs) Handles HSFoveateResolution.ValueChanged

        If HSFoveateResolution.Value < HSPeripheralResolution.Value And HSFoveateResolution.Value < 300 Then HSFoveateResolution.Value += 1

        FRText.Text = HSFoveateResolution.Value
        ' The position is treated as area percent and the multiplier is its square root, rounded
        ' to three places: 200 gives 1.414, and 100 gives 1.
        focus_multiplier = Math.Round(Math.Sqrt(HSFoveateResolution.Value / 100), 3)
        ButtonApply.Enabled = True
    End Sub

    Private Sub HSPeripheralResolution_ValueChanged(sender As Object, e As EventArgs) Handles HSPeripheralResolution.ValueChanged

        ' Mirrors the foveate clamp from the other side. It steps down by 1, each step re-entering
        ' this handler, until peripheral is no greater than foveate or has reached 2.
        If HSPeripheralResolution.Value > HSFoveateResolution.Value And HSPeripheralResolution.Value > 2 Then HSPeripheralResolution.Value -= 1

        PRText.Text = HSPeripheralResolution.Value
        ' Rounded to two places, coarser than the focus value. Example: position 25 gives 0.5, and
        ' position 5 gives sqrt(0.05), about 0.2236, stored as 0.22.
        peripheral_multiplier = Math.Round(Math.Sqrt((HSPeripheralResolution.Value / 100)), 2)
        ButtonApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Position 70 becomes 0.7.
    ''' </summary>
    Private Sub HSFoveateSharpness_ValueChanged(sender As Object, e As EventArgs) Handles HSFoveateSharpness.ValueChanged
        FSText.Text = HSFoveateSharpness.Value
        sharpen_focus_view = Math.Round((HSFoveateSharpness.Value / 100), 2)
        ButtonApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Position 20 becomes 0.2.
    ''' </summary>
    Private Sub HSTransitionThickness_ValueChanged(sender As Object, e As EventArgs) Handles HSTransitionThickness.ValueChanged
        TTText.Text = HSTransitionThickness.Value
        smoothen_focus_view_edges = Math.Round((HSTransitionThickness.Value / 100), 2)
        ButtonApply.Enabled = True
    End Sub

    ''' <summary>
    ''' Fires only when the checked state flips, so Populate_Controls setting a box to the state it
    ''' already has leaves Apply alone.
    ''' </summary>
    Private Sub CBTurbo_CheckedChanged(sender As Object, e As EventArgs) Handles CBTurbo.CheckedChanged
        ButtonApply.Enabled = True
        If CBTurbo.Checked Then
            turbo_mode = 1
        Else
            turbo_mode = 0
        End If
    End Sub

    Private Sub CBDebugEyeGaze_CheckedChanged(sender As Object, e As EventArgs) Handles CBDebugEyeGaze.CheckedChanged
        ButtonApply.Enabled = True
        If CBDebugEyeGaze.Checked Then
            debug_eye_gaze = 1
        Else
            debug_eye_gaze = 0
        End If
    End Sub

    Private Sub CBDebugFocusView_CheckedChanged(sender As Object, e As EventArgs) Handles CBDebugFocusView.CheckedChanged
        ButtonApply.Enabled = True
        If CBDebugFocusView.Checked Then
            debug_focus_view = 1
        Else
            debug_focus_view = 0
        End If
    End Sub

    ''' <summary>
    ''' Bound to MouseClick, so the file is saved only when the button is clicked with the mouse.
    ''' </summary>
    Private Sub ButtonApply_MouseClick(sender As Object, e As MouseEventArgs) Handles ButtonApply.MouseClick

        If Not File.Exists(PrePath) Then
            Dim fs As FileStream = File.Create(PrePath)
            Dim l As Byte() = New UTF8Encoding(True).GetBytes("# QuadViews configuration file created using IxviVex's QuadViews Companion App." & vbCrLf & vbCrLf &
                "# Common settings for all headsets (unless overriden below)." & vbCrLf &
                "smoothen_focus_view_edges=" & "0.2" & vbCrLf &
                "sharpen_focus_view=" & "0.7" & vbCrLf &
                "turbo_mode=" & "1" & vbCrLf & vbCrLf &
                "# Fixed Foveated rendering settings for fallback when eye tracker is not available (Pimax Crystal Light)." & vbCrLf &
                "horizontal_fixed_section=" & Replace(horizontal_focus_section, ",", ".") & vbCrLf &
                "vertical_fixed_section=" & Replace(vertical_focus_section, ",", ".") & vbCrLf &
                "peripheral_multiplier=" & Replace(peripheral_multiplier, ",", ".") & vbCrLf &
                "focus_multiplier=" & Replace(focus_multiplier, ",", ".") & vbCrLf &
                "debug_eye_gaze=" & debug_eye_gaze & vbCrLf &
                "debug_focus_view=" & debug_focus_view & vbCrLf &
                "vertical_fixed_offset=" & Replace(vertical_focus_offset, ",", ".") & vbCrLf &
                vbCrLf &
                "[Oculus]" & vbCrLf &
                "horizontal_focus_section=" & "0.35" & vbCrLf &
                "vertical_focus_section=" & "0.35" & vbCrLf &
                "peripheral_multiplier=" & "0.5" & vbCrLf &
                "focus_multiplier=" & "1" & vbCrLf &
                "debug_eye_gaze=" & "0" & vbCrLf &
                "debug_focus_view=" & "0" & vbCrLf &
                vbCrLf &
                "[Varjo]" & vbCrLf &
                "horizontal_focus_section=" & "0.35" & vbCrLf &
                "vertical_focus_section=" & "0.35" & vbCrLf &
                "peripheral_multiplier=" & "0.5" & vbCrLf &
                "focus_multiplier=" & "1" & vbCrLf &
                "debug_eye_gaze=" & "0" & vbCrLf &
                "debug_focus_view=" & "0" & vbCrLf &
                "# Turbo mode is incompatible with Varjo's deferred swapchain release. Use OpenXR Toolkit Turbo instead." & vbCrLf &
                "turbo_mode=" & "0" & vbCrLf & vbCrLf &
                "[Pimax]" & vbCrLf &
                "# Dynamic Foveated Rendering settings (for Crystal using Pimax OpenXR)" & vbCrLf &
                "horizontal_focus_section=" & "0.35" & vbCrLf &
                "vertical_focus_section=" & "0.35" & vbCrLf &
                "peripheral_multiplier=" & "0.5" & vbCrLf &
                "focus_multiplier=" & "1" & vbCrLf &
                "debug_eye_gaze=" & "0" & vbCrLf &
                "debug_focus_view=" & "0" & vbCrLf & vbCrLf &
                "[PimaxXR]" & vbCrLf &
                "# Dynamic Foveated Rendering settings (for Crystal using PimaxXR)" & vbCrLf &
                "horizontal_focus_section=" & "0.35" & vbCrLf &
                "vertical_focus_section=" & "0.35" & vbCrLf &
                "peripheral_multiplier=" & "0.5" & vbCrLf &
                "focus_multiplier=" & "1" & vbCrLf &
                "debug_eye_gaze=" & "0" & vbCrLf &
                "debug_focus_view=" & "0" & vbCrLf & vbCrLf &
                "[Windows Mixed Reality]" & vbCrLf &
                "# Dynamic Foveated Rendering settings (for G2 Omnicept Edition)" & vbCrLf &
                "horizontal_focus_section=" & "0.35" & vbCrLf &
                "vertical_focus_section=" & "0.35" & vbCrLf &
                "peripheral_multiplier=" & "0.5" & vbCrLf &
                "focus_multiplier=" & "1" & vbCrLf &
                "debug_eye_gaze=" & "0" & vbCrLf &
                "debug_focus_view=" & "0" & vbCrLf &
                "vertical_focus_offset=" & "-0.1" & vbCrLf & vbCrLf &
                "[SteamVR]" & vbCrLf &
                "# Turbo Mode causes unexplained errors with SteamVR." & vbCrLf &
                "turbo_mode=" & "0" & vbCrLf & vbCrLf &
                "[app:DCS World]" & vbCrLf &
                "# The settings are specific to the app DCS World" & vbCrLf &
                "vertical_focus_offset=" & "-0.1" & vbCrLf &
                 vbCrLf &
                "# Un-advertise in incompatible apps." & vbCrLf &
                "[exe:Contractors]" & vbCrLf &
                "unadvertise=1" & vbCrLf &
                "[app:WanderingSpace]" & vbCrLf &
                "unadvertise=1")
            fs.Write(l, 0, l.Length)
            fs.Close()
        End If
        ' File.Create truncates any existing file, so every Apply rewrites the whole file from the
        ' current fields. Every headset section gets the common values, while two sections keep
        ' turbo_mode pinned to 0. Because the loader honours only the first turbo_mode line, the
        ' common value is the one that reloads.
        Dim fs2 As FileStream = File.Create(PrePath)
        ' Doubles are joined in as current-culture text and then have commas turned into dots.
        ' Integers are joined as they are. Each section's size keys reuse the same two fields as
        ' the fixed-section keys.
        Dim m As Byte() = New UTF8Encoding(True).GetBytes("# QuadViews configuration file created using IxviVex's QuadViews Companion App." & vbCrLf & vbCrLf &
                "# Common settings for all headsets (unless overriden below)." & vbCrLf &
                "smoothen_focus_view_edges=" & Replace(smoothen_focus_view_edges, ",", ".") & vbCrLf &
                "sharpen_focus_view=" & Replace(sharpen_focus_view, ",", ".") & vbCrLf &
                "turbo_mode=" & turbo_mode & vbCrLf & vbCrLf &
                "# Fixed Foveated rendering settings for fallback when eye tracker is not available (Pimax Crystal Light)." & vbCrLf &
                "horizontal_fixed_section=" & Replace(horizontal_focus_section, ",", ".") & vbCrLf &
                "vertical_fixed_section=" & Replace(vertical_focus_section, ",", ".") & vbCrLf &
                "peripheral_multiplier=" & Replace(peripheral_multiplier, ",", ".") & vbCrLf &
                "focus_multiplier=" & Replace(focus_multiplier, ",", ".") & vbCrLf &
                "debug_eye_gaze=" & debug_eye_gaze & vbCrLf &
                "debug_focus_view=" & debug_focus_view & vbCrLf &
                "vertical_fixed_offset=" & Replace(vertical_focus_offset, ",", ".") & vbCrLf &
                vbCrLf &
                "[Oculus]" & vbCrLf &
                "horizontal_focus_section=" & Replace(horizontal_focus_section, ",", ".") & vbCrLf &
                "vertical_focus_section=" & Replace(vertical_focus_section, ",", ".") & vbCrLf &
                "peripheral_multiplier=" & Replace(peripheral_multiplier, ",", ".") & vbCrLf &
                "focus_multiplier=" & Replace(focus_multiplier, ",", ".") & vbCrLf &
                "debug_eye_gaze=" & debug_eye_gaze & vbCrLf &
                "debug_focus_view=" & debug_focus_view & vbCrLf &
                vbCrLf &
                "[Varjo]" & vbCrLf &
                "horizontal_focus_section=" & Replace(horizontal_focus_section, ",", ".") & vbCrLf &
                "vertical_focus_section=" & Replace(vertical_focus_section, ",", ".") & vbCrLf &
                "peripheral_multiplier=" & Replace(peripheral_multiplier, ",", ".") & vbCrLf &
                "focus_multiplier=" & Replace(focus_multiplier, ",", ".") & vbCrLf &
                "debug_eye_gaze=" & debug_eye_gaze & vbCrLf &
                "debug_focus_view=" & debug_focus_view & vbCrLf &
                "# Turbo mode is incompatible with Varjo's deferred swapchain release. Use OpenXR Toolkit Turbo instead." & vbCrLf &
                "turbo_mode=" & "0" & vbCrLf & vbCrLf &
                "[Pimax]" & vbCrLf &
                "# Dynamic Foveated Rendering settings (for OG Crystal using Pimax OpenXR)" & vbCrLf &
                "horizontal_focus_section=" & Replace(horizontal_focus_section, ",", ".") & vbCrLf &
                "vertical_focus_section=" & Replace(vertical_focus_section, ",", ".") & vbCrLf &
                "peripheral_multiplier=" & Replace(peripheral_multiplier, ",", ".") & vbCrLf &
                "focus_multiplier=" & Replace(focus_multiplier, ",", ".") & vbCrLf &
                "debug_eye_gaze=" & debug_eye_gaze & vbCrLf &
                "debug_focus_view=" & debug_focus_view & vbCrLf & vbCrLf &
                "[PimaxXR]" & vbCrLf &
                "# Dynamic Foveated Rendering settings (for Crystal using PimaxXR)" & vbCrLf &
                "horizontal_focus_section=" & Replace(horizontal_focus_section, ",", ".") & vbCrLf &
                "vertical_focus_section=" & Replace(vertical_focus_section, ",", ".") & vbCrLf &
                "peripheral_multiplier=" & Replace(peripheral_multiplier, ",", ".") & vbCrLf &
                "focus_multiplier=" & Replace(focus_multiplier, ",", ".") & vbCrLf &
                "debug_eye_gaze=" & debug_eye_gaze & vbCrLf &
                "debug_focus_view=" & debug_focus_view & vbCrLf & vbCrLf &
                vbCrLf &
                "[Windows Mixed Reality]" & vbCrLf &
                "# Dynamic Foveated Rendering settings (for G2 Omnicept Edition)" & vbCrLf &
                "horizontal_focus_section=" & Replace(horizontal_focus_section, ",", ".") & vbCrLf &
                "vertical_focus_section=" & Replace(vertical_focus_section, ",", ".") & vbCrLf &
                "peripheral_multiplier=" & Replace(peripheral_multiplier, ",", ".") & vbCrLf &
                "focus_multiplier=" & Replace(focus_multiplier, ",", ".") & vbCrLf &
                "debug_eye_gaze=" & debug_eye_gaze & vbCrLf &
                "debug_focus_view=" & debug_focus_view & vbCrLf &
                "vertical_focus_offset=" & Replace(vertical_focus_offset, ",", ".") & vbCrLf & vbCrLf &
                "[SteamVR]" & vbCrLf &
                "# Turbo Mode causes unexplained errors with SteamVR." & vbCrLf &
                "turbo_mode=" & "0" & vbCrLf & vbCrLf &
                "[app:DCS World]" & vbCrLf &
                "# The settings are specific to the app DCS World" & vbCrLf &
                "vertical_focus_offset=" & Replace(vertical_focus_offset, ",", ".") & vbCrLf & vbCrLf &
                "# Un-advertise in incompatible apps." & vbCrLf &
                "[exe:Contractors]" & vbCrLf &
                "unadvertise=1" & vbCrLf &
                "[app:WanderingSpace]" & vbCrLf &
                "unadvertise=1")
        ' The whole buffer is written in one call, and Close flushes it to disk.
        fs2.Write(m, 0, m.Length)
        fs2.Close()

        ' Apply stays disabled until a handler records the next change.
        ButtonApply.Enabled = False

    End Sub

    ''' <summary>
    ''' The preset sets fields only. Populate_Controls then moves the sliders, and the handlers
    ''' re-derive fields from any slider that moves. Example: focus_multiplier 0.75 becomes position
    ''' 56 (56.25 rounded) and reads back as 0.748. Peripheral 0.2 gives position 4 and returns 0.2.
    ''' The debug flags are left as they were.
    ''' </summary>
    Private Sub ButtonLES_MouseClick(sender As Object, e As MouseEventArgs) Handles ButtonLES.MouseClick
        smoothen_focus_view_edges = 0.2
        sharpen_focus_view = 0.75
        horizontal_focus_section = 0.3
        vertical_focus_section = 0.3
        focus_multiplier = 0.75
        peripheral_multiplier = 0.2
        vertical_focus_offset = -0.1
        turbo_mode = 1
        Populate_Controls()
    End Sub

    ''' <summary>
    ''' Parsing repeats Form1_Load's loop key for key, with the same substring, uncommenting, comma
    ''' and last-match rules. A change to how keys are read has to be made in both places.
    ''' </summary>
    Private Sub ButtonDefault_MouseClick(sender As Object, e As MouseEventArgs) Handles ButtonDefault.MouseClick
        ' Reads the layer's installed settings file. If it is missing, a message says so and every
        ' value stays. Keys absent from that file keep their current values.
        If Not File.Exists(MBucchiaPath) Then
            MsgBox("QuadViews' own settings.cfg was not found, so no defaults were loaded:" & vbCrLf & vbCrLf & Replace(MBucchiaPath, "\\", "\"), MsgBoxStyle.OkOnly, "QuadViews Companion File Check")
            Exit Sub
        End If
        ' Lets the first turbo_mode line of this file be honoured. Without this, the flag left at
        ' 1 by Form1_Load would keep the current turbo_mode.
        turbo_mode_read = 0
        Dim lines As String() = File.ReadAllLines(MBucchiaPath)
        For Each line As String In lines

            If InStr(line, "smoothen_focus_view_edges") > 0 Then
                line = Replace(line, "# smoothen_focus_view_edges=", "smoothen_focus_view_edges=")
                line = Replace(line, ",", ".")
                smoothen_focus_view_edges = Val(Replace(line, "smoothen_focus_view_edges=", ""))
            End If

            If InStr(line, "sharpen_focus_view") > 0 Then
                line = Replace(line, "# sharpen_focus_view=", "sharpen_focus_view=")
                line = Replace(line, ",", ".")
                sharpen_focus_view = Val(Replace(line, "sharpen_focus_view=", ""))
            End If

            If InStr(line, "turbo_mode") > 0 And turbo_mode_read = 0 Then
                line = Replace(line, "# turbo_mode=", "turbo_mode=")
                line = Replace(line, ",", ".")
                turbo_mode = Replace(line, "turbo_mode=", "")
                turbo_mode_read = 1
            End If

            If InStr(line, "horizontal_focus_section") > 0 Then
                line = Replace(line, "# horizontal_focus_section=", "horizontal_focus_section=")
                line = Replace(line, ",", ".")
                horizontal_focus_section = Val(Replace(line, "horizontal_focus_section=", ""))
            End If

            If InStr(line, "vertical_focus_section") > 0 Then
                line = Replace(line, "# vertical_focus_section=", "vertical_focus_section=")
                line = Replace(line, ",", ".")
                vertical_focus_section = Val(Replace(line, "vertical_focus_section=", ""))
            End If

            If InStr(line, "peripheral_multiplier") > 0 Then
                line = Replace(line, "# peripheral_multiplier=", "peripheral_multiplier=")
                line = Replace(line, ",", ".")
                peripheral_multiplier = Val(Replace(line, "peripheral_multiplier=", ""))
            End If

            If InStr(line, "focus_multiplier") > 0 Then
                line = Replace(line, "# focus_multiplier=", "focus_multiplier=")
                line = Replace(line, ",", ".")
                focus_multiplier = Val(Replace(line, "focus_multiplier=", ""))
            End If

            If InStr(line, "debug_eye_gaze") > 0 Then
                line = Replace(line, "# debug_eye_gaze=", "debug_eye_gaze=")
                line = Replace(line, ",", ".")
                debug_eye_gaze = Replace(line, "debug_eye_gaze=", "")
            End If

            If InStr(line, "debug_focus_view") > 0 Then
                line = Replace(line, "# debug_focus_view=", "debug_focus_view=")
                line = Replace(line, ",", ".")
                debug_focus_view = Replace(line, "debug_focus_view=", "")
            End If

            If InStr(line, "vertical_focus_offset") > 0 Then
                line = Replace(line, "# vertical_focus_offset=", "vertical_focus_offset=")
                line = Replace(line, ",", ".")
                vertical_focus_offset = Val(Replace(line, "vertical_focus_offset=", ""))
            End If

        Next
        ' Any slider or check box that moves fires its handler, which enables Apply, so the loaded
        ' defaults can then be saved.
        Populate_Controls()
    End Sub

    ''' <summary>
    ''' Same flow as the other preset. Peripheral 0.22 squares to 4.84, which becomes position 5 and
    ''' reads back as sqrt(0.05) rounded to 0.22. Sizes 0.33 and 0.32 become positions 33 and 32.
    ''' </summary>
    Private Sub ButtonHES_MouseClick(sender As Object, e As MouseEventArgs) Handles ButtonHES.MouseClick
        smoothen_focus_view_edges = 0.3
        sharpen_focus_view = 0.8
        horizontal_focus_section = 0.33
        vertical_focus_section = 0.32
        focus_multiplier = 1.414
        peripheral_multiplier = 0.22
        vertical_focus_offset = -0.1
        turbo_mode = 1
        Populate_Controls()
    End Sub

    ''' <summary>
    ''' Hands the page address to explorer.exe, which opens it with the system's default handler.
    ''' </summary>
    Private Sub Label14_MouseClick(sender As Object, e As MouseEventArgs) Handles Label14.MouseClick
        Process.Start("explorer.exe", "https://github.com/mbucchia/Quad-Views-Foveated/wiki")
    End Sub
    Private Sub Label16_MouseClick(sender As Object, e As MouseEventArgs) Handles Label16.MouseClick
        Process.Start("explorer.exe", "https://github.com/IxviVex/QuadViewsCompanion")
    End Sub
    ''' <summary>
    ''' These hover and leave handlers change the form's cursor, not the label's own. MouseLeave
    ''' puts the default cursor back.
    ''' </summary>
    Private Sub Label16_MouseHover(sender As Object, e As EventArgs) Handles Label16.MouseHover
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub Label16_MouseLeave(sender As Object, e As EventArgs) Handles Label16.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub Label14_MouseHover(sender As Object, e As EventArgs) Handles Label14.MouseHover
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub Label14_MouseLeave(sender As Object, e As EventArgs) Handles Label14.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
End Class
