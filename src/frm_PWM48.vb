''' <summary>
''' The ADP1048's PWM window: frm_PWM with a tab for the ADP1048's dither, smart frequency,
''' minimum on/off, current balance and synchronisation settings, read on open and written on
''' Apply.
''' </summary>
Public Class frm_PWM48
    Inherits frm_PWM

    Private Loaded As Boolean

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frm_PWM48_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim id As Integer = CInt(Me.Name)
        For Each setting As String In {"Freq Dith", "Freq Dith time", "Smart Freq E", "Smart Freq T", "Min ON", "Min OFF", "Ibal Enable", "Ibal Gain", "SyncE", "SyncFreqDiv", "SyncDel"}
            If Not Get_Val(setting, id) Then Exit Sub
        Next
        ckbx_Freq_Dith.Checked = Freq_Dith(id)
        txbx_Freq_Dith_time.Text = Freq_Dith_time(id)
        ckbx_Smart_Freq_E.Checked = Smart_freq_E(id)
        txbx_Smart_Freq_T.Text = Smart_freq_T(id)
        txbx_Min_ON.Text = Min_ON(id)
        txbx_Min_OFF.Text = Min_OFF(id)
        ckbx_Ibal_Enable.Checked = Ibal_Enable(id)
        txbx_Ibal_Gain.Text = Ibal_Gain(id)
        ckbx_SyncE.Checked = SyncE(id)
        txbx_SyncFreqDiv.Text = SyncFreqDiv(id)
        txbx_SyncDel.Text = SyncDel(id)
        Loaded = True
    End Sub

    Private Sub Setting_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            ckbx_Freq_Dith.CheckedChanged, txbx_Freq_Dith_time.TextChanged, ckbx_Smart_Freq_E.CheckedChanged, _
            txbx_Smart_Freq_T.TextChanged, txbx_Min_ON.TextChanged, txbx_Min_OFF.TextChanged, ckbx_Ibal_Enable.CheckedChanged, _
            txbx_Ibal_Gain.TextChanged, ckbx_SyncE.CheckedChanged, txbx_SyncFreqDiv.TextChanged, txbx_SyncDel.TextChanged
        If Loaded Then Mark_Changed()
    End Sub

    ''' <summary>
    ''' Writes the ADP1048's own settings, then the PWM settings, which end with Go and show the
    ''' changes as applied. The first write that fails stops it, and the changes stay pending.
    ''' </summary>
    Public Overrides Sub Apply_Changes()
        Dim id As Integer = CInt(Me.Name)
        Freq_Dith(id) = ckbx_Freq_Dith.Checked : If Not Set_Val("Freq Dith", id) Then Exit Sub
        Freq_Dith_time(id) = Val(txbx_Freq_Dith_time.Text) : If Not Set_Val("Freq Dith time", id) Then Exit Sub
        Smart_freq_E(id) = ckbx_Smart_Freq_E.Checked : If Not Set_Val("Smart Freq E", id) Then Exit Sub
        Smart_freq_T(id) = Val(txbx_Smart_Freq_T.Text) : If Not Set_Val("Smart Freq T", id) Then Exit Sub
        Min_ON(id) = Val(txbx_Min_ON.Text) : If Not Set_Val("Min ON", id) Then Exit Sub
        Min_OFF(id) = Val(txbx_Min_OFF.Text) : If Not Set_Val("Min OFF", id) Then Exit Sub
        Ibal_Enable(id) = ckbx_Ibal_Enable.Checked : If Not Set_Val("Ibal Enable", id) Then Exit Sub
        Ibal_Gain(id) = Val(txbx_Ibal_Gain.Text) : If Not Set_Val("Ibal Gain", id) Then Exit Sub
        SyncE(id) = ckbx_SyncE.Checked : If Not Set_Val("SyncE", id) Then Exit Sub
        SyncFreqDiv(id) = Val(txbx_SyncFreqDiv.Text) : If Not Set_Val("SyncFreqDiv", id) Then Exit Sub
        SyncDel(id) = Val(txbx_SyncDel.Text) : If Not Set_Val("SyncDel", id) Then Exit Sub
        MyBase.Apply_Changes()
    End Sub

End Class
