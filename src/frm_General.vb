' Shows and edits one unit's general settings through an embedded Flash movie, using the form's
' Name, parsed as an integer, as the index into shared setting arrays. On load and on activation,
' Form_Setup reads each setting group with Get_Val and pushes the stored values into movie
' variables, either clip visibility flags or combo box selected indexes. Going the other way, each
' FSCommand the movie raises writes its argument into the matching array slot and calls Set_Val
' for that group. The Name must convert with CInt, or every read and write here throws.
Imports AxShockwaveFlashObjects
Public Class frm_General

#Region "Window Setup/Management"

    ''' <summary>
    ''' Records this form's Name as Selected_ID and reloads the movie from the stored values, so
    ''' switching back to this window shows any values changed while it was inactive.
    ''' </summary>
    Private Sub frm_General_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        'Setting the Label to Show the Current Form
        Label_Refresh(Me.Text)
        Selected_ID = Me.Name
        Me.Form_Setup()
    End Sub

    Private Sub frm_General_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Loads the SWF File into the Screen
        swf_General.Movie = Application.StartupPath & "\Restricted\SWF\General.swf"
        Me.Form_Setup()
    End Sub

    ''' <summary>
    ''' Groups are read in a fixed order, and each one is guarded by Get_Val. The first False exits
    ''' the method, so that group and every later group keep whatever the movie last showed.
    ''' </summary>
    Public Sub Form_Setup()
        Dim i, Flipped, Selected As Integer

        'PGOOD Invert And On/Off Setup
        If Not Get_Val("PGOOD IP", CInt(Name)) Then Exit Sub
        ' Each of the eight PGOOD pins has an open clip (_O) and a closed clip (_C), and exactly
        ' one of the two is shown.
        For i = 0 To 7
            Selected = PGOOD_IP(i, Me.Name)
            ' Only 0 maps to 1, and any other value maps to 0. For example, Selected = 1 shows
            ' PG3_C and hides PG3_O, while Selected = 0 does the reverse.
            Flipped = IIf(Selected = 0, 1, 0)

            swf_General.SetVariable("_root.PG" & CStr(i) & "_O._visible", CStr(Flipped))
            swf_General.SetVariable("_root.PG" & CStr(i) & "_C._visible", CStr(Selected))
        Next

        'ACOK Invert And On/Off Setup
        If Not Get_Val("ACOK IP", CInt(Name)) Then Exit Sub
        ' Same pairing as PGOOD, using the AC clip prefix and the ACOK_IP array.
        For i = 0 To 7
            Selected = ACOK_IP(i, Me.Name)
            Flipped = IIf(Selected = 0, 1, 0)

            swf_General.SetVariable("_root.AC" & CStr(i) & "_O._visible", CStr(Flipped))
            swf_General.SetVariable("_root.AC" & CStr(i) & "_C._visible", CStr(Selected))
        Next

        'PGOOD Debounce
        If Not Get_Val("PGOOD Deb", CInt(Name)) Then Exit Sub
        ' The stored value is used directly as the combo's zero-based selectedIndex, so a stored 2
        ' selects the third entry.
        Me.swf_General.SetVariable("_root.cmb_PGD.selectedIndex", CStr(PGOOD_Deb(CInt(Me.Name))))

        'ACOK Debounce
        If Not Get_Val("ACOK Deb", CInt(Name)) Then Exit Sub
        Me.swf_General.SetVariable("_root.cmb_ACD.selectedIndex", CStr(ACOK_Deb(CInt(Me.Name))))

        'PSON Delay
        If Not Get_Val("PSON Del", CInt(Name)) Then Exit Sub
        Me.swf_General.SetVariable("_root.cmb_PSOND.selectedIndex", CStr(PSON_Del(CInt(Me.Name))))

        'PSOFF Delay
        If Not Get_Val("PSOFF Del", CInt(Name)) Then Exit Sub
        Me.swf_General.SetVariable("_root.cmb_PSOFFD.selectedIndex", CStr(PSOFF_Del(CInt(Me.Name))))

        'RUR
        If Not Get_Val("RUR", CInt(Name)) Then Exit Sub
        Me.swf_General.SetVariable("_root.cmb_RUR.selectedIndex", CStr(RUR(CInt(Me.Name))))

        'PSON Pol
        If Not Get_Val("PSON Pol", CInt(Name)) Then Exit Sub
        ' A value of 0 shows S_H and hides S_HI. Any nonzero value shows S_HI instead.
        If PSON_Pol(CInt(Me.Name)) = 0 Then
            Me.swf_General.SetVariable("_root.S_HI._visible", CStr(0))
            Me.swf_General.SetVariable("_root.S_H._visible", CStr(1))
        Else
            Me.swf_General.SetVariable("_root.S_HI._visible", CStr(1))
            Me.swf_General.SetVariable("_root.S_H._visible", CStr(0))
        End If

        'PSON_SWS
        If Not Get_Val("PSON SWS", CInt(Name)) Then Exit Sub
        ' A value of 0 shows S_SOFF and hides S_SON. Any nonzero value shows S_SON.
        If PSON_SWS(CInt(Name)) = 0 Then
            Me.swf_General.SetVariable("_root.S_SON._visible", CStr(0))
            Me.swf_General.SetVariable("_root.S_SOFF._visible", CStr(1))
        Else
            Me.swf_General.SetVariable("_root.S_SON._visible", CStr(1))
            Me.swf_General.SetVariable("_root.S_SOFF._visible", CStr(0))
        End If

        'PSON Type
        If Not Get_Val("PSON Type", CInt(Me.Name)) Then Exit Sub
        ' Exactly one of the four type clips ends up visible. A value outside 0 to 3 matches no
        ' case and leaves all four as they were.
        Select Case PSON_Type(CInt(Me.Name))
            Case 0
                Me.swf_General.SetVariable("_root.S_T0._visible", CStr(1))
                Me.swf_General.SetVariable("_root.S_T1._visible", CStr(0))
                Me.swf_General.SetVariable("_root.S_T2._visible", CStr(0))
                Me.swf_General.SetVariable("_root.S_T3._visible", CStr(0))
            Case 1
                Me.swf_General.SetVariable("_root.S_T0._visible", CStr(0))
                Me.swf_General.SetVariable("_root.S_T1._visible", CStr(1))
                Me.swf_General.SetVariable("_root.S_T2._visible", CStr(0))
                Me.swf_General.SetVariable("_root.S_T3._visible", CStr(0))
            Case 2
                Me.swf_General.SetVariable("_root.S_T0._visible", CStr(0))
                Me.swf_General.SetVariable("_root.S_T1._visible", CStr(0))
                Me.swf_General.SetVariable("_root.S_T2._visible", CStr(1))
                Me.swf_General.SetVariable("_root.S_T3._visible", CStr(0))
            Case 3
                Me.swf_General.SetVariable("_root.S_T0._visible", CStr(0))
                Me.swf_General.SetVariable("_root.S_T1._visible", CStr(0))
                Me.swf_General.SetVariable("_root.S_T2._visible", CStr(0))
                Me.swf_General.SetVariable("_root.S_T3._visible", CStr(1))
        End Select
    End Sub

#End Region

#Region "AS3 Call Backs"

    'This Triggers when ever the SWF File calls the GetURL macro          
    Private Sub swf_General_FSCommand(ByVal sender As Object, ByVal e As AxShockwaveFlashObjects._IShockwaveFlashEvents_FSCommandEvent) Handles swf_General.FSCommand
        ' Each setting command stores CInt(e.args) in this unit's slot and then calls Set_Val for
        ' that group. A non-numeric argument makes CInt throw before Set_Val runs.
        Select Case e.command
            'Closes the Window
            Case Is = "Close"
                ' The window is removed from the navigator by its title, and it is brought into
                ' focus first if it is not the active MDI child, before it closes.
                frm_Win_Navi.Del_Win(Me.Text)
                If Not frm_Main.ActiveMdiChild.Name = Me.Name Then Me.Select()
                Me.Close()
            Case Is = "PG0"
                ' The digit in the command name is the pin index, so "PG5" with args "1" sets
                ' PGOOD_IP(5, unit) to 1. All eight pins are then sent together under the single
                ' "PGOOD IP" group.
                PGOOD_IP(0, CInt(Me.Name)) = CInt(e.args)
                Set_Val("PGOOD IP", CInt(Me.Name))
            Case Is = "PG1"
                PGOOD_IP(1, CInt(Me.Name)) = CInt(e.args)
                Set_Val("PGOOD IP", CInt(Me.Name))
            Case Is = "PG2"
                PGOOD_IP(2, CInt(Me.Name)) = CInt(e.args)
                Set_Val("PGOOD IP", CInt(Me.Name))
            Case Is = "PG3"
                PGOOD_IP(3, CInt(Me.Name)) = CInt(e.args)
                Set_Val("PGOOD IP", CInt(Me.Name))
            Case Is = "PG4"
                PGOOD_IP(4, CInt(Me.Name)) = CInt(e.args)
                Set_Val("PGOOD IP", CInt(Me.Name))
            Case Is = "PG5"
                PGOOD_IP(5, CInt(Me.Name)) = CInt(e.args)
                Set_Val("PGOOD IP", CInt(Me.Name))
            Case Is = "PG6"
                PGOOD_IP(6, CInt(Me.Name)) = CInt(e.args)
                Set_Val("PGOOD IP", CInt(Me.Name))
            Case Is = "PG7"
                PGOOD_IP(7, CInt(Me.Name)) = CInt(e.args)
                Set_Val("PGOOD IP", CInt(Me.Name))
            Case Is = "AC0"
                ' Mirrors the PG cases for the eight ACOK pins, sent under "ACOK IP".
                ACOK_IP(0, CInt(Me.Name)) = CInt(e.args)
                Set_Val("ACOK IP", CInt(Me.Name))
            Case Is = "AC1"
                ACOK_IP(1, CInt(Me.Name)) = CInt(e.args)
                Set_Val("ACOK IP", CInt(Me.Name))
            Case Is = "AC2"
                ACOK_IP(2, CInt(Me.Name)) = CInt(e.args)
                Set_Val("ACOK IP", CInt(Me.Name))
            Case Is = "AC3"
                ACOK_IP(3, CInt(Me.Name)) = CInt(e.args)
                Set_Val("ACOK IP", CInt(Me.Name))
            Case Is = "AC4"
                ACOK_IP(4, CInt(Me.Name)) = CInt(e.args)
                Set_Val("ACOK IP", CInt(Me.Name))
            Case Is = "AC5"
                ACOK_IP(5, CInt(Me.Name)) = CInt(e.args)
                Set_Val("ACOK IP", CInt(Me.Name))
            Case Is = "AC6"
                ACOK_IP(6, CInt(Me.Name)) = CInt(e.args)
                Set_Val("ACOK IP", CInt(Me.Name))
            Case Is = "AC7"
                ACOK_IP(7, CInt(Me.Name)) = CInt(e.args)
                Set_Val("ACOK IP", CInt(Me.Name))
            Case Is = "PGD"
                ' The combo commands carry the new selectedIndex, which is stored as is and read
                ' back by Form_Setup.
                PGOOD_Deb(CInt(Name)) = CInt(e.args)
                Set_Val("PGOOD Deb", CInt(Name))
            Case Is = "ACD"
                ACOK_Deb(CInt(Name)) = CInt(e.args)
                Set_Val("ACOK Deb", CInt(Name))
            Case Is = "PSOND"
                PSON_Del(CInt(Name)) = CInt(e.args)
                Set_Val("PSON Del", CInt(Name))
            Case Is = "PSOFFD"
                PSOFF_Del(CInt(Name)) = CInt(e.args)
                Set_Val("PSOFF Del", CInt(Name))
            Case Is = "RUR"
                RUR(CInt(Name)) = CInt(e.args)
                Set_Val("RUR", CInt(Name))
            Case Is = "S_H"
                ' The toggle commands S_H, S_S and Type store the value that Form_Setup later uses
                ' to pick which clips to show.
                PSON_Pol(CInt(Name)) = CInt(e.args)
                Set_Val("PSON Pol", CInt(Name))
            Case Is = "S_S"
                PSON_SWS(CInt(Name)) = CInt(e.args)
                Set_Val("PSON SWS", CInt(Name))
            Case Is = "Type"
                PSON_Type(CInt(Name)) = CInt(e.args)
                Set_Val("PSON Type", CInt(Name))
        End Select
    End Sub

#End Region

End Class
