''' <summary>
''' Arranges the application's fixed tool windows inside the main MDI container and opens per-device
''' function windows as MDI children of it. GUI_Layout places frm_Tools first and derives every
''' other fixed window's position from it. It then moves any other open children to the slot beneath
''' frm_Struct_Navi. Open_Window puts new children in that same slot at 1000 by 524, so the two
''' routines must agree on those numbers. Open_Window builds a title from the device's row in
''' Device_Address and reuses an open child with that exact title; otherwise it creates the matching
''' form and registers the title with frm_Win_Navi through Add_Win. The shared Other_Window flag is
''' cleared by a startup layout and is set True only while Open_Window runs its Select.
''' </summary>
Module md_GUI_Enviornment

    ''' <summary>
    ''' Recomputes positions on every call. Only the value "Startup" also shows the fixed forms, so
    ''' any other Action string just repositions. Action is passed ByRef but never assigned here, so
    ''' the caller's variable is left unchanged.
    ''' </summary>
    Public Sub GUI_Layout(ByRef Action As String)
        ' Startup resets Other_Window, shows the five fixed forms and blanks both frm_Struct_Navi
        ' labels, so no device or window name appears before one is chosen.
        If Action = "Startup" Then
            Other_Window = False
            frm_Link.Show()
            frm_Tools.Show()
            frm_Win_Navi.Show()
            frm_Struct_Navi.Show()
            frm_DashBoard.Show()
            ' Select runs after all five Show calls, so frm_Tools ends up as the active form.
            frm_Tools.Select()
            frm_Struct_Navi.lbl_Dev.Text = ""
            frm_Struct_Navi.lbl_WinName.Text = ""
        End If
        ' A main window narrower than 1100 or shorter than 850 pins the tool form near the
        ' top-left corner instead of centering it. Either dimension alone is enough to take this
        ' branch.
        If frm_Main.Width < 1100 Or frm_Main.Height < 850 Then
            frm_Tools.Left = 10
            frm_Tools.Top = 0
        Else
            ' Centers a 1000 by 700 block in the main window; a 1400 by 1000 main window gives
            ' Left 200 and Top 150. The division yields a Double that is rounded when stored in
            ' the Integer property. An odd difference such as 1101 - 1000 = 101 gives 50.5, which
            ' rounds to the even value 50.
            frm_Tools.Left = (frm_Main.Width - 1000) / 2
            frm_Tools.Top = (frm_Main.Height - 700) / 2
        End If
        ' Every other fixed form is positioned relative to frm_Tools, so this block must run after
        ' frm_Tools is placed. frm_DashBoard takes exactly the same top-left corner as frm_Tools,
        ' so the two overlap.
        frm_DashBoard.Top = frm_Tools.Top
        frm_DashBoard.Left = frm_Tools.Left
        ' frm_Link sits immediately to the right of frm_Tools and is top-aligned with it.
        frm_Link.Left = frm_Tools.Left + frm_Tools.Width
        frm_Link.Top = frm_Tools.Top
        frm_Struct_Navi.Left = frm_Tools.Left
        ' frm_Struct_Navi goes directly under frm_Tools. Its bottom edge is the top of the slot
        ' used for device windows, both here and in Open_Window.
        frm_Struct_Navi.Top = frm_Tools.Top + frm_Tools.Height
        frm_Win_Navi.Left = frm_Tools.Left
        ' The extra 524 matches the height Open_Window gives each device window, so frm_Win_Navi
        ' lands just below a child filling that slot rather than behind it.
        frm_Win_Navi.Top = frm_Struct_Navi.Top + frm_Struct_Navi.Height + 524

        ' Moves every other MDI child to the slot below frm_Struct_Navi, the spot Open_Window also
        ' uses, so open device windows follow the tools after each layout pass. Only position
        ' changes here; size and border stay as they are.
        For Each frm2 As Form In frm_Main.MdiChildren
            ' The five fixed forms are skipped by Name so the positions just computed are not
            ' overwritten. Device windows are named with a numeric id, so they never match these
            ' names and are always moved.
            If frm2.Name <> "frm_DashBoard" And frm2.Name <> "frm_Link" And frm2.Name <> "frm_Tools" And frm2.Name <> "frm_Struct_Navi" And frm2.Name <> "frm_Win_Navi" Then
                frm2.Left = frm_Tools.Left
                frm2.Top = frm_Struct_Navi.Top + frm_Struct_Navi.Height
            End If
        Next
    End Sub

    ''' <summary>
    ''' Splits Name at its first colon: the part up to and including the colon goes to lbl_Dev, and
    ''' the rest goes to lbl_WinName. With a title shaped like those Open_Window builds, such as
    ''' "..3-2Ah: Setup", the colon is at position 8. lbl_Dev then gets "..3-2Ah:" and lbl_WinName
    ''' gets " Setup", with its leading space.
    ''' </summary>
    Public Sub Label_Refresh(ByVal Name As String)
        Dim pos As Integer
        ' InStr is 1-based and returns 0 when there is no colon. Left(Name, 0) is then empty and
        ' Mid(Name, 1) is the whole string, so a name without a colon lands entirely in
        ' lbl_WinName.
        pos = InStr(Name, ":")
        frm_Struct_Navi.lbl_Dev.Text = Left(Name, pos)
        ' Only the first colon splits; any later colons stay in the window-name part.
        frm_Struct_Navi.lbl_WinName.Text = Mid(Name, pos + 1)

    End Sub

    ''' <summary>
    ''' Opens one MDI child per device and function, keyed by window title. If a child with that
    ''' title is already open, it is activated instead of creating another.
    ''' </summary>
    Public Sub Open_Window(ByVal window_name As String, ByVal id As Integer)
        ' New_Win starts False on every call, and only the one Case that runs can set it.
        Dim New_Win As Boolean = False
        ' Other_Window stays True for the whole Select. This holds whether a window is created, an
        ' existing one is activated, or window_name matches no Case.
        Other_Window = True
        ' Each Case follows the same steps. It builds the title and activates any child already
        ' carrying it; otherwise it creates the form, attaches it to frm_Main, places it in the
        ' slot below frm_Struct_Navi and registers the title with frm_Win_Navi. A window_name
        ' matching no Case opens nothing.
        Select Case window_name

            Case "Indicators"
                Dim new_frm As String
                ' The title is two dots, then Device_Address(id, 3) in decimal, a dash,
                ' Device_Address(id, 2) in uppercase hexadecimal with an "h" suffix, and finally
                ' the function name. Str puts a leading space before a non-negative number, hence
                ' the Trim. For values 3 and 42 the title is "..3-2Ah: Flags and Readings". The
                ' title is the only identity the duplicate check uses, so two ids with the same
                ' pair of values share one window.
                new_frm = ".." & Trim(Str(Device_Address(id, 3))) & "-" & Trim(Hex(Device_Address(id, 2))) & "h: Flags and Readings"

                'make sure the window doesn't already exist
                For Each frm2 As Form In frm_Main.MdiChildren
                    ' The loop does not stop at the first match. New_Win being True means an
                    ' existing window was found and activated, not that a new one must be created.
                    If frm2.Text = new_frm Then
                        New_Win = True
                        frm2.Activate()
                    End If
                Next
                ' A form is created only when no child carried the title. If several children
                ' matched, each was activated in turn, leaving the last match active.
                If New_Win = False Then
                    Dim Ind As New frm_Indicators()
                    ' MdiParent has to be set before Show so the form opens inside frm_Main
                    ' instead of as a separate top-level window.
                    Ind.MdiParent = frm_Main
                    Ind.Text = new_frm
                    ' The form's Name carries the device id as text, not the function, so every
                    ' window opened for the same id shares this Name; only the Text title tells
                    ' them apart.
                    Ind.Name = id.ToString
                    ' Position, border and size are applied after Show, so each adjustment acts on
                    ' the already visible child.
                    Ind.Show()
                    ' Uses the same slot that GUI_Layout restores: left-aligned with frm_Tools and
                    ' directly under frm_Struct_Navi.
                    Ind.Left = frm_Tools.Left
                    Ind.Top = frm_Struct_Navi.Top + frm_Struct_Navi.Height
                    ' Removing the border and fixing the size at 1000 by 524 makes the child fill
                    ' the slot whose height GUI_Layout reserves above frm_Win_Navi.
                    Ind.FormBorderStyle = FormBorderStyle.None
                    Ind.Height = 524
                    Ind.Width = 1000
                    Ind.Select()
                    ' Add_Win is reached only when a new form was created, so asking again for a
                    ' window that is still open does not call it a second time.
                    frm_Win_Navi.Add_Win(new_frm)
                End If

            Case "Setup"
                Dim new_frm As String
                ' Same title scheme as the other cases, ending in ": Setup".
                new_frm = ".." & Trim(Str(Device_Address(id, 3))) & "-" & Trim(Hex(Device_Address(id, 2))) & "h: Setup"
                For Each frm2 As Form In frm_Main.MdiChildren
                    If frm2.Text = new_frm Then
                        New_Win = True
                        frm2.Activate()
                    End If
                Next
                If New_Win = False Then
                    Dim Ind As New frm_Setup_Main()
                    Ind.MdiParent = frm_Main
                    Ind.Text = new_frm
                    Ind.Name = id.ToString
                    Ind.Show()
                    Ind.Left = frm_Tools.Left
                    Ind.Top = frm_Struct_Navi.Top + frm_Struct_Navi.Height
                    Ind.FormBorderStyle = FormBorderStyle.None
                    Ind.Height = 524
                    Ind.Width = 1000
                    Ind.Select()
                    ' Setup is the only case that calls a method on the new form. Form_Setup runs
                    ' once the form is parented, placed, sized and selected, and before the title
                    ' is registered.
                    Call Ind.Form_Setup()
                    frm_Win_Navi.Add_Win(new_frm)
                End If


            Case "Registers"
                Dim new_frm As String
                new_frm = ".." & Trim(Str(Device_Address(id, 3))) & "-" & Trim(Hex(Device_Address(id, 2))) & "h: Register Map"
                For Each frm2 As Form In frm_Main.MdiChildren
                    If frm2.Text = new_frm Then
                        New_Win = True
                        frm2.Activate()
                    End If
                Next
                If New_Win = False Then
                    Dim Ind As New frm_Registers()
                    Ind.MdiParent = frm_Main
                    Ind.Text = new_frm
                    Ind.Name = id.ToString
                    Ind.Show()
                    Ind.Left = frm_Tools.Left
                    Ind.Top = frm_Struct_Navi.Top + frm_Struct_Navi.Height
                    Ind.FormBorderStyle = FormBorderStyle.None
                    Ind.Height = 524
                    Ind.Width = 1000
                    Ind.Select()
                    frm_Win_Navi.Add_Win(new_frm)
                End If

            Case "Filter_Settings"
                Dim new_frm As String
                new_frm = ".." & Trim(Str(Device_Address(id, 3))) & "-" & Trim(Hex(Device_Address(id, 2))) & "h: Filter Settings"
                For Each frm2 As Form In frm_Main.MdiChildren
                    If frm2.Text = new_frm Then
                        New_Win = True
                        frm2.Activate()
                    End If
                Next
                If New_Win = False Then
                    Dim Ind As New frm_Filter()
                    Ind.MdiParent = frm_Main
                    Ind.Text = new_frm
                    Ind.Name = id.ToString
                    Ind.Show()
                    Ind.Left = frm_Tools.Left
                    Ind.Top = frm_Struct_Navi.Top + frm_Struct_Navi.Height
                    Ind.FormBorderStyle = FormBorderStyle.None
                    Ind.Height = 524
                    Ind.Width = 1000
                    Ind.Select()
                    frm_Win_Navi.Add_Win(new_frm)
                End If

            Case "Monitor"
                Dim new_frm As String
                new_frm = ".." & Trim(Str(Device_Address(id, 3))) & "-" & Trim(Hex(Device_Address(id, 2))) & "h: Monitor"
                For Each frm2 As Form In frm_Main.MdiChildren
                    If frm2.Text = new_frm Then
                        New_Win = True
                        frm2.Activate()
                    End If
                Next
                If New_Win = False Then
                    Dim Ind As New frm_Monitor_Main()
                    Ind.MdiParent = frm_Main
                    Ind.Text = new_frm
                    Ind.Name = id.ToString
                    Ind.Show()
                    Ind.Left = frm_Tools.Left
                    Ind.Top = frm_Struct_Navi.Top + frm_Struct_Navi.Height
                    Ind.FormBorderStyle = FormBorderStyle.None
                    Ind.Height = 524
                    Ind.Width = 1000
                    Ind.Select()
                    frm_Win_Navi.Add_Win(new_frm)
                End If

            ' Opens frm_PWM; the "PWM SR 48" case builds the very same title.
            Case "PWM SR"
                Dim new_frm As String
                new_frm = ".." & Trim(Str(Device_Address(id, 3))) & "-" & Trim(Hex(Device_Address(id, 2))) & "h: PWM Settings"
                For Each frm2 As Form In frm_Main.MdiChildren
                    If frm2.Text = new_frm Then
                        New_Win = True
                        frm2.Activate()
                    End If
                Next
                If New_Win = False Then
                    Dim Ind As New frm_PWM()
                    Ind.MdiParent = frm_Main
                    Ind.Text = new_frm
                    Ind.Name = id.ToString
                    Ind.Show()
                    Ind.Left = frm_Tools.Left
                    Ind.Top = frm_Struct_Navi.Top + frm_Struct_Navi.Height
                    Ind.FormBorderStyle = FormBorderStyle.None
                    Ind.Height = 524
                    Ind.Width = 1000
                    Ind.Select()
                    frm_Win_Navi.Add_Win(new_frm)
                End If

            Case "PWM SR 48"
                Dim new_frm As String
                ' This title is identical to the one built for "PWM SR". If either PWM form is
                ' already open for the device, requesting the other activates that existing
                ' window, and no second PWM form is created.
                new_frm = ".." & Trim(Str(Device_Address(id, 3))) & "-" & Trim(Hex(Device_Address(id, 2))) & "h: PWM Settings"
                For Each frm2 As Form In frm_Main.MdiChildren
                    If frm2.Text = new_frm Then
                        New_Win = True
                        frm2.Activate()
                    End If
                Next
                If New_Win = False Then
                    ' frm_PWM48 is the only difference from the "PWM SR" case. It is reached only
                    ' when no window with the shared PWM title exists for this device.
                    Dim Ind As New frm_PWM48()
                    Ind.MdiParent = frm_Main
                    Ind.Text = new_frm
                    Ind.Name = id.ToString
                    Ind.Show()
                    Ind.Left = frm_Tools.Left
                    Ind.Top = frm_Struct_Navi.Top + frm_Struct_Navi.Height
                    Ind.FormBorderStyle = FormBorderStyle.None
                    Ind.Height = 524
                    Ind.Width = 1000
                    Ind.Select()
                    frm_Win_Navi.Add_Win(new_frm)
                End If

            Case "Flags"
                Dim new_frm As String
                new_frm = ".." & Trim(Str(Device_Address(id, 3))) & "-" & Trim(Hex(Device_Address(id, 2))) & "h: Flag Settings"
                For Each frm2 As Form In frm_Main.MdiChildren
                    If frm2.Text = new_frm Then
                        New_Win = True
                        frm2.Activate()
                    End If
                Next
                If New_Win = False Then
                    Dim Ind As New frm_Flags()
                    Ind.MdiParent = frm_Main
                    Ind.Text = new_frm
                    Ind.Name = id.ToString
                    Ind.Show()
                    Ind.Left = frm_Tools.Left
                    Ind.Top = frm_Struct_Navi.Top + frm_Struct_Navi.Height
                    Ind.FormBorderStyle = FormBorderStyle.None
                    Ind.Height = 524
                    Ind.Width = 1000
                    Ind.Select()
                    frm_Win_Navi.Add_Win(new_frm)
                End If

            Case "EEPROM"
                Dim new_frm As String
                new_frm = ".." & Trim(Str(Device_Address(id, 3))) & "-" & Trim(Hex(Device_Address(id, 2))) & "h: EEPROM Access"
                For Each frm2 As Form In frm_Main.MdiChildren
                    If frm2.Text = new_frm Then
                        New_Win = True
                        frm2.Activate()
                    End If
                Next
                If New_Win = False Then
                    Dim Ind As New frm_EEPROM()
                    Ind.MdiParent = frm_Main
                    Ind.Text = new_frm
                    Ind.Name = id.ToString
                    Ind.Show()
                    Ind.Left = frm_Tools.Left
                    Ind.Top = frm_Struct_Navi.Top + frm_Struct_Navi.Height
                    Ind.FormBorderStyle = FormBorderStyle.None
                    Ind.Height = 524
                    Ind.Width = 1000
                    Ind.Select()
                    frm_Win_Navi.Add_Win(new_frm)
                End If

            Case "VAC"
                Dim new_frm As String
                new_frm = ".." & Trim(Str(Device_Address(id, 3))) & "-" & Trim(Hex(Device_Address(id, 2))) & "h: VAC Settings"
                For Each frm2 As Form In frm_Main.MdiChildren
                    If frm2.Text = new_frm Then
                        New_Win = True
                        frm2.Activate()
                    End If
                Next
                If New_Win = False Then
                    Dim Ind As New frm_VAC()
                    Ind.MdiParent = frm_Main
                    Ind.Text = new_frm
                    Ind.Name = id.ToString
                    Ind.Show()
                    Ind.Left = frm_Tools.Left
                    Ind.Top = frm_Struct_Navi.Top + frm_Struct_Navi.Height
                    Ind.FormBorderStyle = FormBorderStyle.None
                    Ind.Height = 524
                    Ind.Width = 1000
                    Ind.Select()
                    frm_Win_Navi.Add_Win(new_frm)
                End If

            ' The Case label is a short code, while the title spells out a longer name: "SS" gives
            ' "...h: Soft Start Settings". Callers pass the label; the duplicate check and
            ' frm_Win_Navi see the title.
            Case "SS"
                Dim new_frm As String
                new_frm = ".." & Trim(Str(Device_Address(id, 3))) & "-" & Trim(Hex(Device_Address(id, 2))) & "h: Soft Start Settings"
                For Each frm2 As Form In frm_Main.MdiChildren
                    If frm2.Text = new_frm Then
                        New_Win = True
                        frm2.Activate()
                    End If
                Next
                If New_Win = False Then
                    Dim Ind As New frm_SS()
                    Ind.MdiParent = frm_Main
                    Ind.Text = new_frm
                    Ind.Name = id.ToString
                    Ind.Show()
                    Ind.Left = frm_Tools.Left
                    Ind.Top = frm_Struct_Navi.Top + frm_Struct_Navi.Height
                    Ind.FormBorderStyle = FormBorderStyle.None
                    Ind.Height = 524
                    Ind.Width = 1000
                    Ind.Select()
                    frm_Win_Navi.Add_Win(new_frm)
                End If

            Case "VFB"
                Dim new_frm As String
                new_frm = ".." & Trim(Str(Device_Address(id, 3))) & "-" & Trim(Hex(Device_Address(id, 2))) & "h: VFB Settings"
                For Each frm2 As Form In frm_Main.MdiChildren
                    If frm2.Text = new_frm Then
                        New_Win = True
                        frm2.Activate()
                    End If
                Next
                If New_Win = False Then
                    Dim Ind As New frm_VFB()
                    Ind.MdiParent = frm_Main
                    Ind.Text = new_frm
                    Ind.Name = id.ToString
                    Ind.Show()
                    Ind.Left = frm_Tools.Left
                    Ind.Top = frm_Struct_Navi.Top + frm_Struct_Navi.Height
                    Ind.FormBorderStyle = FormBorderStyle.None
                    Ind.Height = 524
                    Ind.Width = 1000
                    Ind.Select()
                    frm_Win_Navi.Add_Win(new_frm)
                End If

            ' "CS" maps to the title suffix "Current Settings"; the check above compares against
            ' this longer text, not against the label.
            Case "CS"
                Dim new_frm As String
                new_frm = ".." & Trim(Str(Device_Address(id, 3))) & "-" & Trim(Hex(Device_Address(id, 2))) & "h: Current Settings"
                For Each frm2 As Form In frm_Main.MdiChildren
                    If frm2.Text = new_frm Then
                        New_Win = True
                        frm2.Activate()
                    End If
                Next
                If New_Win = False Then
                    Dim Ind As New frm_CS()
                    Ind.MdiParent = frm_Main
                    Ind.Text = new_frm
                    Ind.Name = id.ToString
                    Ind.Show()
                    Ind.Left = frm_Tools.Left
                    Ind.Top = frm_Struct_Navi.Top + frm_Struct_Navi.Height
                    Ind.FormBorderStyle = FormBorderStyle.None
                    Ind.Height = 524
                    Ind.Width = 1000
                    Ind.Select()
                    frm_Win_Navi.Add_Win(new_frm)
                End If

            Case "General"
                Dim new_frm As String
                new_frm = ".." & Trim(Str(Device_Address(id, 3))) & "-" & Trim(Hex(Device_Address(id, 2))) & "h: General Settings"
                For Each frm2 As Form In frm_Main.MdiChildren
                    If frm2.Text = new_frm Then
                        New_Win = True
                        frm2.Activate()
                    End If
                Next
                If New_Win = False Then
                    Dim Ind As New frm_General()
                    Ind.MdiParent = frm_Main
                    Ind.Text = new_frm
                    Ind.Name = id.ToString
                    Ind.Show()
                    Ind.Left = frm_Tools.Left
                    Ind.Top = frm_Struct_Navi.Top + frm_Struct_Navi.Height
                    Ind.FormBorderStyle = FormBorderStyle.None
                    Ind.Height = 524
                    Ind.Width = 1000
                    Ind.Select()
                    frm_Win_Navi.Add_Win(new_frm)
                End If

            Case "Power"
                Dim new_frm As String
                new_frm = ".." & Trim(Str(Device_Address(id, 3))) & "-" & Trim(Hex(Device_Address(id, 2))) & "h: Power Settings"
                For Each frm2 As Form In frm_Main.MdiChildren
                    If frm2.Text = new_frm Then
                        New_Win = True
                        frm2.Activate()
                    End If
                Next
                If New_Win = False Then
                    Dim Ind As New frm_Power()
                    Ind.MdiParent = frm_Main
                    Ind.Text = new_frm
                    Ind.Name = id.ToString
                    Ind.Show()
                    Ind.Left = frm_Tools.Left
                    Ind.Top = frm_Struct_Navi.Top + frm_Struct_Navi.Height
                    Ind.FormBorderStyle = FormBorderStyle.None
                    Ind.Height = 524
                    Ind.Width = 1000
                    Ind.Select()
                    frm_Win_Navi.Add_Win(new_frm)
                End If

            Case "Trim"
                Dim new_frm As String
                new_frm = ".." & Trim(Str(Device_Address(id, 3))) & "-" & Trim(Hex(Device_Address(id, 2))) & "h: Trim Settings"
                For Each frm2 As Form In frm_Main.MdiChildren
                    If frm2.Text = new_frm Then
                        New_Win = True
                        frm2.Activate()
                    End If
                Next
                If New_Win = False Then
                    Dim Ind As New frm_Trim()
                    Ind.MdiParent = frm_Main
                    Ind.Text = new_frm
                    Ind.Name = id.ToString
                    Ind.Show()
                    Ind.Left = frm_Tools.Left
                    Ind.Top = frm_Struct_Navi.Top + frm_Struct_Navi.Height
                    Ind.FormBorderStyle = FormBorderStyle.None
                    Ind.Height = 524
                    Ind.Width = 1000
                    Ind.Select()
                    frm_Win_Navi.Add_Win(new_frm)
                End If

            Case "Scope"
                Dim new_frm As String
                new_frm = ".." & Trim(Str(Device_Address(id, 3))) & "-" & Trim(Hex(Device_Address(id, 2))) & "h: Scope"
                For Each frm2 As Form In frm_Main.MdiChildren
                    If frm2.Text = new_frm Then
                        New_Win = True
                        frm2.Activate()
                    End If
                Next
                If New_Win = False Then
                    Dim Ind As New frm_Scope()
                    Ind.MdiParent = frm_Main
                    Ind.Text = new_frm
                    Ind.Name = id.ToString
                    Ind.Show()
                    Ind.Left = frm_Tools.Left
                    Ind.Top = frm_Struct_Navi.Top + frm_Struct_Navi.Height
                    Ind.FormBorderStyle = FormBorderStyle.None
                    Ind.Height = 524
                    Ind.Width = 1000
                    Ind.Select()
                    frm_Win_Navi.Add_Win(new_frm)
                End If

            ' The label "SV Settings" yields the title suffix "Smart Voltage Settings", and only
            ' the title takes part in duplicate detection.
            Case "SV Settings"
                Dim new_frm As String
                new_frm = ".." & Trim(Str(Device_Address(id, 3))) & "-" & Trim(Hex(Device_Address(id, 2))) & "h: Smart Voltage Settings"
                For Each frm2 As Form In frm_Main.MdiChildren
                    If frm2.Text = new_frm Then
                        New_Win = True
                        frm2.Activate()
                    End If
                Next
                If New_Win = False Then
                    Dim Ind As New frm_SV()
                    Ind.MdiParent = frm_Main
                    Ind.Text = new_frm
                    Ind.Name = id.ToString
                    Ind.Show()
                    Ind.Left = frm_Tools.Left
                    Ind.Top = frm_Struct_Navi.Top + frm_Struct_Navi.Height
                    Ind.FormBorderStyle = FormBorderStyle.None
                    Ind.Height = 524
                    Ind.Width = 1000
                    Ind.Select()
                    frm_Win_Navi.Add_Win(new_frm)
                End If

            ' The label "Temp Settings" yields the title suffix "Temperature Settings". Like every
            ' other case, frm_Temp gets the fixed borderless 1000 by 524 size whatever its
            ' content.
            Case "Temp Settings"
                Dim new_frm As String
                new_frm = ".." & Trim(Str(Device_Address(id, 3))) & "-" & Trim(Hex(Device_Address(id, 2))) & "h: Temperature Settings"
                For Each frm2 As Form In frm_Main.MdiChildren
                    If frm2.Text = new_frm Then
                        New_Win = True
                        frm2.Activate()
                    End If
                Next
                If New_Win = False Then
                    Dim Ind As New frm_Temp()
                    Ind.MdiParent = frm_Main
                    Ind.Text = new_frm
                    Ind.Name = id.ToString
                    Ind.Show()
                    Ind.Left = frm_Tools.Left
                    Ind.Top = frm_Struct_Navi.Top + frm_Struct_Navi.Height
                    Ind.FormBorderStyle = FormBorderStyle.None
                    Ind.Height = 524
                    Ind.Width = 1000
                    Ind.Select()
                    frm_Win_Navi.Add_Win(new_frm)
                End If

        End Select
        ' Cleared after the Select whichever branch ran, returning the flag to the value a
        ' "Startup" layout also sets.
        Other_Window = False
    End Sub

End Module
