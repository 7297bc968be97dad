''' <summary>
''' Shows live readings for one board in a Flash movie, using the form's Name as an integer board
''' index into the shared value arrays. Each activation records that index as Selected_ID, starts
''' Timer1 and runs Form_Setup to sync the movie's selectors and frame. Timer ticks fetch values and
''' call Refresh_Readings, and commands raised by the movie close the form or open related windows.
''' </summary>
Public Class frm_Monitor_Main

    Private Sub frm_Monitor_Main_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Label_Refresh(Me.Text)
        Selected_ID = CInt(Me.Name)
        Timer1.Enabled = True
        Form_Setup()
    End Sub

    Private Sub frm_Monitor_Main_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        ' Polling stops only when Other_Window is set, so otherwise Timer1 keeps refreshing while
        ' the form is inactive.
        If Other_Window Then
            Timer1.Enabled = False
        End If

    End Sub

    Private Sub frm_Monitor_Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Dev_Type = "ADP1047" Then
            swf_Monitor.Movie = Application.StartupPath & "\Restricted\SWF\Monitor47.swf"
        Else
            swf_Monitor.Movie = Application.StartupPath & "\Restricted\SWF\Monitor48.swf"
        End If
    End Sub

    Public Sub Form_Setup()
        Dim idx As Integer
        ' Get_Val refreshes this board's ILIM_Sense entry, which the next line reads straight
        ' away.
        Get_Val("ILIM Sense", CInt(Me.Name))
        swf_Monitor.SetVariable("_root.RIL_frm.cmb_ILIM.selectedIndex", CStr(ILIM_Sense(CInt(Me.Name))))

        If Dev_Type = "ADP1048" Then Get_Val("Topo", CInt(Me.Name))

        ' The loop does work only at idx 13 and, for devices other than ADP1047, also at idx 14,
        ' so every other index passes through.
        For idx = 0 To Max_Board_Val

            If Dev_Type = "ADP1047" Then
                Select Case idx
                    Case 13
                        swf_Monitor.SetVariable("_root.LC_frm.cmb_Phases.selectedIndex", CStr(ILIM_Sense(CInt(Me.Name))))
                        ' The frame is the converted board value doubled plus the sense setting: a
                        ' converted value of 1 with ILIM_Sense 0 gives frame 2.
                        swf_Monitor.GotoFrame(CInt(Board_Conversion("Dis", idx, Board(idx, CInt(Me.Name))) * 2 + ILIM_Sense(CInt(Me.Name))))
                End Select
            Else
                Select Case idx
                    Case 13
                        swf_Monitor.SetVariable("_root.LC_frm.cmb_Phases.selectedIndex", CStr(ILIM_Sense(CInt(Me.Name))))
                    Case 14
                        swf_Monitor.SetVariable("_root.Topo_frm.cmb_Topo.selectedIndex", CStr(Topo(CInt(Me.Name))))
                        ' The frame combines sense and topology: ILIM_Sense 1 with Topo 2 gives 1
                        ' + 2 * 2 = 5.
                        swf_Monitor.GotoFrame(ILIM_Sense(CInt(Me.Name)) + Topo(CInt(Me.Name)) * 2)
                End Select
            End If
        Next idx
    End Sub


    Public Sub Refresh_Readings()
        ' Each value is rounded to two decimal places and given a unit suffix, so 12.3456 shows as
        ' "12.35 V".
        swf_Monitor.SetVariable("_root.ipv.text", CStr(Math.Round(IPV_Val(CInt(Me.Name)), 2)) & " V")
        swf_Monitor.SetVariable("_root.vs3.text", CStr(Math.Round(OPV_Val(CInt(Me.Name)), 2)) & " V")

        swf_Monitor.SetVariable("_root.cs2.text", CStr(Math.Round(OPI_Val(CInt(Me.Name)), 2)) & " A")

        swf_Monitor.SetVariable("_root.cs1.text", CStr(Math.Round(IPI_Val(CInt(Me.Name)), 2)) & " A")

        swf_Monitor.SetVariable("_root.vs1.text", CStr(Math.Round(VS1_Val(CInt(Me.Name)), 2)) & " V")

        swf_Monitor.SetVariable("_root.vs2.text", CStr(Math.Round(VS2_Val(CInt(Me.Name)), 2)) & " V")

        ' When Flags1 entry 1 equals 1, rorfet is shown and gorfet is hidden; any other value
        ' reverses this.
        If Flags1(1, CInt(Me.Name)) = 1 Then
            swf_Monitor.SetVariable("_root.gorfet._visible", CStr(0))
            swf_Monitor.SetVariable("_root.rorfet._visible", CStr(1))
        Else
            swf_Monitor.SetVariable("_root.gorfet._visible", CStr(1))
            swf_Monitor.SetVariable("_root.rorfet._visible", CStr(0))
        End If

        If Flags1(4, CInt(Me.Name)) = 1 Then
            swf_Monitor.SetVariable("_root.gsr1._visible", CStr(0))
            swf_Monitor.SetVariable("_root.gsr2._visible", CStr(0))

            swf_Monitor.SetVariable("_root.rsr1._visible", CStr(1))
            swf_Monitor.SetVariable("_root.rsr2._visible", CStr(1))
        Else
            swf_Monitor.SetVariable("_root.gsr1._visible", CStr(1))
            swf_Monitor.SetVariable("_root.gsr2._visible", CStr(1))

            swf_Monitor.SetVariable("_root.rsr1._visible", CStr(0))
            swf_Monitor.SetVariable("_root.rsr2._visible", CStr(0))
        End If


    End Sub

    ''' <summary>
    ''' Only IPV, IPI, OPV and Flags1 are fetched here, so the other fields shown by
    ''' Refresh_Readings keep whatever values were last stored in their arrays.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Get_Val("IPV", CInt(Me.Name))
        Get_Val("IPI", CInt(Me.Name))
        Get_Val("OPV", CInt(Me.Name))
        Get_Val("Flags1", CInt(Me.Name))
        Refresh_Readings()
    End Sub

    Private Sub swf_Monitor_FSCommand(ByVal sender As Object, ByVal e As AxShockwaveFlashObjects._IShockwaveFlashEvents_FSCommandEvent) Handles swf_Monitor.FSCommand
        Select Case e.command
            Case "Close"
                ' Del_Win runs first, removing this window's title from the navigator before the
                ' form closes.
                frm_Win_Navi.Del_Win(Me.Text)

                If frm_Main.ActiveMdiChild.Name <> Me.Name Then

                    Me.Select()

                End If

                Me.Close()

            Case "Indicators"
                Open_Window("Indicators", CInt(Me.Name))

            Case "Scope"
                Open_Window("Scope", CInt(Me.Name))
        End Select

    End Sub

End Class
