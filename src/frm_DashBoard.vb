''' <summary>
''' The readings of the device chosen in Link (Global_ID). Link's Dashboard button starts Timer1
''' and its File button stops it.
''' </summary>
Public Class frm_DashBoard

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim id As Integer = Global_ID
        Get_Val("IPV", id)
        Get_Val("IPI", id)
        Get_Val("IPP", id)
        Get_Val("OPV", id)
        Get_Val("Temp", id)
        Get_Val("IPFreq", id)
        Get_Val("First_Flag", id)
        lbl_IPV.Text = "Input Voltage: " & Format(IPV_Val(id), "0.00") & " V"
        lbl_IPI.Text = "Input Current: " & Format(IPI_Val(id), "0.00") & " A"
        lbl_IPP.Text = "Input Power: " & Format(IPP_Val(id), "0.00") & " W"
        lbl_OPV.Text = "Output Voltage: " & Format(OPV_Val(id), "0.00") & " V"
        lbl_Temp.Text = "Temperature: " & Format(Temp_Val(id), "0.0")
        lbl_IPFreq.Text = "Line Frequency: " & Format(IPFreq_Val(id), "0.00") & " Hz"
        lbl_First_Flag.Text = "First Fault: " & First_Flag(id)
    End Sub

End Class
