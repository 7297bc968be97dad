''' <summary>The settings windows: Soft Start, VFB, Current, Power, Trim, Smart Voltage, Temperature, Filter.</summary>
Public Class SettingsTests

    ''' <summary>
    ''' Presses the chosen button on the window whose title ends in "h: Setup" and takes the active
    ''' MDI child as the result, so the press must leave the settings window active. A window that
    ''' is not a frm_Settings makes the cast throw.
    ''' </summary>
    Private Shared Function Open(ByVal button As Func(Of frm_Setup_Main, Button)) As frm_Settings
        button(DirectCast(UI.Window("h: Setup"), frm_Setup_Main)).PerformClick()
        Return DirectCast(UI.Main().ActiveMdiChild, frm_Settings)
    End Function

    ''' <summary>Sets a control, applies, and checks that a reopened window shows it again.</summary>
    Private Shared Sub Apply_And_Reopen(ByVal button As Func(Of frm_Setup_Main, Button), ByVal control As String, ByVal value As String)
        Dim window As frm_Settings = Open(button)
        ' Controls(name) searches only the window's direct children and gives Nothing when no
        ' control has that name, so the named control must sit directly on the form.
        Dim shown As Control = window.Controls(control)
        shown.Text = value
        window.btn_Apply.PerformClick()
        window.btn_Close.PerformClick()
        ' Close must dispose the window. The Open below then builds a new one that reads the
        ' setting back, instead of bringing the old one forward as a second press does.
        Assert.True(window.IsDisposed)
        Assert.Equal(value, Open(button).Controls(control).Text)
    End Sub

    ''' <summary>
    ''' Every check passes its address through Ext_Add_Conv with "4G", plain addresses such as 21h
    ''' and extended ones such as FE2Dh alike, and reads entry 0 of the cache.
    ''' </summary>
    Private Shared Function Cache(ByVal register As Integer) As Integer
        Return Reg_Value(Ext_Add_Conv(register, "4G"), 0)
    End Function

    <Fact>
    Public Sub Soft_Start_window()
        UI.Run(Sub()
                   UI.Start()
                   Dim window = Open(Function(s) s.btn_SS)
                   Assert.IsType(Of frm_SS)(window)
                   Assert.Equal("3", window.Controls("cmb_SS_Start").Text)
                   window.btn_Close.PerformClick()
                   Apply_And_Reopen(Function(s) s.btn_SS, "cmb_SS_Time", "5")
                   ' The applied time reaches the cached FE2Dh as 1Dh.
                   Assert.Equal(&H1D, Cache(&HFE2D))
               End Sub)
    End Sub

    <Fact>
    Public Sub VFB_window()
        UI.Run(Sub()
                   UI.Start()
                   Assert.Equal("390", Open(Function(s) s.btn_VFB).Controls("txbx_VOUT_Set").Text)
                   Apply_And_Reopen(Function(s) s.btn_VFB, "txbx_VOUT_Set", "380")
                   ' VOUT is held at two codes per volt: 380 gives 760, just as the 30Ch (780)
                   ' loaded at start shows as 390.
                   Assert.Equal(760, Cache(&H21))
                   Assert.Equal(7, Cache(&H20) And 7)
               End Sub)
    End Sub

    <Fact>
    Public Sub Current_window()
        UI.Run(Sub()
                   UI.Start()
                   Assert.Equal("14.14", Open(Function(s) s.btn_CS).Controls("txbx_csaocf_thresh").Text)
                   Apply_And_Reopen(Function(s) s.btn_CS, "cmb_csfocf_thresh", "2")
                   ' Choice 2 lands in bits 5 and 6 of FE3Eh, since 2 shifted left five places is
                   ' 40h.
                   Assert.Equal(&H40, Cache(&HFE3E) And &H60)
                   ' 10 A peak is 10 / (2^-4 x sqrt 2) = 113 in the mantissa, under the same exponent.
                   Dim window = Open(Function(s) s.btn_CS)
                   window.Controls("txbx_csaocf_thresh").Text = "10"
                   window.btn_Apply.PerformClick()
                   ' E071h splits into the top five bits 11100b, which is -4 as a five-bit
                   ' two's-complement exponent, and the low eleven bits 071h, which is 113.
                   Assert.Equal(&HE071, Cache(&H5B))
               End Sub)
    End Sub

    <Fact>
    Public Sub Power_window()
        UI.Run(Sub()
                   UI.Start()
                   Assert.Equal("1000", Open(Function(s) s.btn_Power).Controls("txbx_pinopw_thresh").Text)
                   Apply_And_Reopen(Function(s) s.btn_Power, "txbx_pinopw_thresh", "800")
                   ' The power limit is cached at half the entered watts, so 800 gives 400.
                   Assert.Equal(400, Cache(&H6B))
               End Sub)
    End Sub

    <Fact>
    Public Sub Trim_window()
        UI.Run(Sub()
                   UI.Start()
                   ' A negative offset trim is stored as 511 less it over two registers.
                   Apply_And_Reopen(Function(s) s.btn_Trim, "txbx_RTD_O_Trim", "-5")
                   Assert.Equal(4, Cache(&HFE17))
                   Assert.Equal(2, Cache(&HFE16))
                   Apply_And_Reopen(Function(s) s.btn_Trim, "txbx_CS_G2_Trim", "-3")
                   Assert.Equal(130, Cache(&HFE7E))
               End Sub)
    End Sub

    <Fact>
    Public Sub Smart_Voltage_window()
        UI.Run(Sub()
                   UI.Start()
                   Assert.Equal("100", Open(Function(s) s.btn_SV).Controls("txbx_VOLL_thresh").Text)
                   Apply_And_Reopen(Function(s) s.btn_SV, "txbx_VOLL_thresh", "120")
                   Assert.Equal(614, Cache(&HFE46))
               End Sub)
    End Sub

    <Fact>
    Public Sub Temperature_window()
        UI.Run(Sub()
                   UI.Start()
                   Assert.Equal("125", Open(Function(s) s.btn_Temp).Controls("txbx_OT_FAULT").Text)
                   Apply_And_Reopen(Function(s) s.btn_Temp, "txbx_OT_WARN", "100")
                   ' Both limits take one code per degree. The new warning limit of 100 is cached
                   ' in FE1Ah, while the fault limit in FE19h keeps the 125 the window showed.
                   Assert.Equal(100, Cache(&HFE1A))
                   Assert.Equal(125, Cache(&HFE19))
               End Sub)
    End Sub

    <Fact>
    Public Sub Filter_window()
        UI.Run(Sub()
                   UI.Start()
                   Assert.Equal("64", Open(Function(s) s.btn_Filter).Controls("txbx_Filter_Gain_Voltage").Text)
                   Apply_And_Reopen(Function(s) s.btn_Filter, "txbx_Filter_Freq_Current", "48")
                   Assert.Equal(48, Cache(&HFE2A))
                   Apply_And_Reopen(Function(s) s.btn_Filter, "cmb_Fast_Loop_Thresh", "2")
                   ' Fast loop choice 2 is cached as 40h in FE24h, the same five-place shift as
                   ' the current choice.
                   Assert.Equal(&H40, Cache(&HFE24))
               End Sub)
    End Sub

End Class
