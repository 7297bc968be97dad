Public Class StartTests

    <Fact>
    Public Sub Start_without_adapter_ends_in_simulation_with_Setup_of_device_0()
        UI.Run(Sub()
                   UI.Start()
                   Assert.True(Simulation_Mode)
                   Assert.Equal("ADP1047", Dev_Type)
                   ' The register list: access, width and the flag that keeps a register out of files.
                   Assert.Equal("SWITCHFREQ", Reg(Ext_Add_Conv(&HFE1B, "4G"), 0))
                   Assert.Equal("RO", Reg(&H88, 1))
                   Assert.Equal("RW", Reg(&H21, 1))
                   Assert.Equal("S", Reg(&H3, 1))
                   Assert.Equal(2, Reg(&H21, 2))
                   Assert.Equal(1, Reg(Ext_Add_Conv(&HFE1B, "4G"), 2))
                   Assert.Equal(1, Reg(&HD5, 3))
                   Assert.Equal("FE1B", Reg(Ext_Add_Conv(&HFE1B, "4G"), 4))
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
