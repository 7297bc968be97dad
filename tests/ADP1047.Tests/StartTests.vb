Public Class StartTests

    <Fact>
    Public Sub Start_without_adapter_ends_in_simulation_with_Setup_of_device_0()
        UI.Run(Sub()
                   UI.Start()
                   Assert.True(Simulation_Mode)
                   Assert.Equal("ADP1047", Dev_Type)
                   ' The cache holds Sim-Mode.47r: switching frequency code 15h, VOUT_COMMAND 30Ch.
                   Assert.Equal(&H15, Reg_Value(Ext_Add_Conv(&HFE1B, "4G"), 0))
                   Assert.Equal(&H30C, Reg_Value(&H21, 0))
                   Dim setup As Form = UI.Window("h: Setup")
                   Assert.IsType(Of frm_Setup_Main)(setup)
                   Assert.Equal("0", setup.Name)
                   ' The board settings of the default board file are loaded.
                   Assert.True(Load_Board_47(0))
                   Assert.Equal(20000.0F, Board(2, 0))
                   Assert.Contains("ADP1047", UI.Main().Text)
                   Assert.Equal("Simulation Mode", frm_Tools_Label())
               End Sub)
    End Sub

    Private Function frm_Tools_Label() As String
        Return ADP1047.My.MyProject.Forms.frm_Tools.lblrf.Text
    End Function

End Class
