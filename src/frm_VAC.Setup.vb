Imports AxShockwaveFlashObjects

Partial Public Class frm_VAC

    Private Sub frm_VAC_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Label_Refresh(Me.Text)
        Selected_ID = CInt(Me.Name)
    End Sub

    Private Sub frm_VAC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bar_User_Setup()
        Get_Values()
        Form_Setup()
    End Sub

    ''' <summary>
    ''' Describes one label of the movie and its two bars: label number lbl (1 to lbl_num), how
    ''' many of its bars are shown (Bar_Sub_Num) and how they are tied together (Bar_Lock), then for
    ''' each bar its colour, name, AC/DC unit index, upper and lower limit, step size and enable.
    ''' Label lbl owns bars 2 * (lbl - 1) and 2 * (lbl - 1) + 1.
    ''' </summary>
    Private Sub Lbl_Setting(ByVal lbl As Integer, ByVal bars As Integer, ByVal layout As Integer,
                            ByVal color1 As String, ByVal name1 As String, ByVal acdc1 As Integer, ByVal upper1 As Integer, ByVal lower1 As Integer, ByVal step1 As Double, ByVal enable1 As Double,
                            ByVal color2 As String, ByVal name2 As String, ByVal acdc2 As Integer, ByVal upper2 As Integer, ByVal lower2 As Integer, ByVal step2 As Double, ByVal enable2 As Double)
        Dim bar As Integer = (lbl - 1) * 2
        Bar_Sub_Num(lbl - 1) = bars
        Bar_Lock(lbl - 1) = layout
        Arrange(lbl - 1, 0) = CStr(bars)
        Arrange(lbl - 1, 1) = CStr(layout)

        Bar_Color(bar) = color1 : Bar_Name(bar) = name1 : Bar_ACDC(bar) = acdc1
        upper_limit(bar) = upper1 : lower_limit(bar) = lower1 : stepsize(bar) = step1 : enable_btn(bar) = enable1
        Bar_Color(bar + 1) = color2 : Bar_Name(bar + 1) = name2 : Bar_ACDC(bar + 1) = acdc2
        upper_limit(bar + 1) = upper2 : lower_limit(bar + 1) = lower2 : stepsize(bar + 1) = step2 : enable_btn(bar + 1) = enable2
    End Sub

    ''' <summary>Reads the thresholds that Assign_Val_2_Bar puts on the bars.</summary>
    Private Sub Get_Values()
        For Each setting As String In {"vinon thresh", "vinoff thresh", "vinuvf thresh", "vinuvf hyst", "vinuvw thresh", "HILine thresh", "LOLine thresh", "SHILine thresh", "SLOLine thresh", "vinovf thresh"}
            If Not Get_Val(setting, CInt(Me.Name)) Then Exit Sub
        Next
    End Sub

    ''' <summary>Fills the bars and hands the labels, bars and units to the movie.</summary>
    Private Sub Form_Setup()
        Dim i As Integer
        Assign_Val_2_Bar()
        For i = 0 To lbl_num - 1
            swf.SetVariable("_root.lbl_" & CStr(i + 1) & ".bars", Arrange(i, 0))
            swf.SetVariable("_root.lbl_" & CStr(i + 1) & ".lock", Arrange(i, 1))
        Next
        For i = 0 To 13
            swf.SetVariable("_root.bar_" & CStr(i) & ".name", Bar_Name(i))
            swf.SetVariable("_root.bar_" & CStr(i) & ".color", Bar_Color(i))
            swf.SetVariable("_root.bar_" & CStr(i) & ".unit", Bar_Unit(Bar_ACDC(i)))
            swf.SetVariable("_root.bar_" & CStr(i) & ".value", CStr(Bar_Val(i, CInt(Me.Name))))
        Next
    End Sub

    ''' <summary>
    ''' "Close" closes the window; a bar moved or a value typed ("bar", "bar_N", "TI_N") stores its
    ''' value and writes the setting behind that bar.
    ''' </summary>
    Private Sub swf_FSCommand(ByVal sender As Object, ByVal e As _IShockwaveFlashEvents_FSCommandEvent) Handles swf.FSCommand
        Select Case True
            Case e.command = "Close"
                frm_Win_Navi.Del_Win(Me.Text)
                If frm_Main.ActiveMdiChild.Name <> Me.Name Then Me.Select()
                Me.Close()
            Case e.command = "bar", e.command.StartsWith("bar_"), e.command.StartsWith("TI_")
                Dim bar As Integer = IIf(e.command = "bar", 0, CInt(Val(Mid(e.command, InStr(e.command, "_") + 1))))
                Bar_Val(bar, CInt(Me.Name)) = CSng(Val(e.args))
                Assign_Val_From_Bar(e.command)
        End Select
    End Sub

End Class
