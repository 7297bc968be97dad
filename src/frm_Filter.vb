''' <summary>
''' Filter Settings: "Filter Freq Current", "Filter Gain Current", "Filter Freq Current Hi", "Filter Gain Current Hi", "Filter Freq Current LL", "Filter Gain Current LL", "Filter Freq Current Hi LL", "Filter Gain Current Hi LL", "Filter Freq Voltage", "Filter Gain Voltage", "Filter Freq Voltage Fast", "Filter Gain Voltage Fast", "Fast Loop Settings".
''' </summary>
Public Class frm_Filter
    Inherits frm_Settings

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Settings = {
            New Setting("Filter Freq Current", txbx_Filter_Freq_Current, Function(id) Filter_Freq_Reg(0, id), Sub(id, value) Filter_Freq_Reg(0, id) = value),
            New Setting("Filter Gain Current", txbx_Filter_Gain_Current, Function(id) Filter_Gain_Reg(0, id), Sub(id, value) Filter_Gain_Reg(0, id) = value),
            New Setting("Filter Freq Current Hi", txbx_Filter_Freq_Current_Hi, Function(id) Filter_Freq_Reg(1, id), Sub(id, value) Filter_Freq_Reg(1, id) = value),
            New Setting("Filter Gain Current Hi", txbx_Filter_Gain_Current_Hi, Function(id) Filter_Gain_Reg(1, id), Sub(id, value) Filter_Gain_Reg(1, id) = value),
            New Setting("Filter Freq Current LL", txbx_Filter_Freq_Current_LL, Function(id) Filter_Freq_Reg(4, id), Sub(id, value) Filter_Freq_Reg(4, id) = value),
            New Setting("Filter Gain Current LL", txbx_Filter_Gain_Current_LL, Function(id) Filter_Gain_Reg(4, id), Sub(id, value) Filter_Gain_Reg(4, id) = value),
            New Setting("Filter Freq Current Hi LL", txbx_Filter_Freq_Current_Hi_LL, Function(id) Filter_Freq_Reg(5, id), Sub(id, value) Filter_Freq_Reg(5, id) = value),
            New Setting("Filter Gain Current Hi LL", txbx_Filter_Gain_Current_Hi_LL, Function(id) Filter_Gain_Reg(5, id), Sub(id, value) Filter_Gain_Reg(5, id) = value),
            New Setting("Filter Freq Voltage", txbx_Filter_Freq_Voltage, Function(id) Filter_Freq_Reg(2, id), Sub(id, value) Filter_Freq_Reg(2, id) = value),
            New Setting("Filter Gain Voltage", txbx_Filter_Gain_Voltage, Function(id) Filter_Gain_Reg(2, id), Sub(id, value) Filter_Gain_Reg(2, id) = value),
            New Setting("Filter Freq Voltage Fast", txbx_Filter_Freq_Voltage_Fast, Function(id) Filter_Freq_Reg(3, id), Sub(id, value) Filter_Freq_Reg(3, id) = value),
            New Setting("Filter Gain Voltage Fast", txbx_Filter_Gain_Voltage_Fast, Function(id) Filter_Gain_Reg(3, id), Sub(id, value) Filter_Gain_Reg(3, id) = value),
            New Setting("Fast Loop Settings", cmb_Fast_Loop_ED, Function(id) FLS_ED(id), Sub(id, value) FLS_ED(id) = value),
            New Setting("Fast Loop Settings", cmb_Fast_Loop_Delay, Function(id) FLS_Delay(id), Sub(id, value) FLS_Delay(id) = value),
            New Setting("Fast Loop Settings", cmb_Fast_Loop_Thresh, Function(id) FLS_Thresh(id), Sub(id, value) FLS_Thresh(id) = value)
        }
    End Sub

End Class
