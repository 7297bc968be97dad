''' <summary>
''' What the settings windows (Soft Start, VFB, Current, Power, Trim, Smart Voltage, Temperature,
''' Filter) share. Each lists its Get_Val / Set_Val cases as Settings, shown in controls named
''' after them: a combo box whose index is the code the case stores, or a text box holding the
''' number. The window reads them when it opens, and Apply writes each changed one back with its
''' Set_Val case, in the order listed.
''' </summary>
Public Class frm_Settings

    ''' <summary>One value of a Get_Val / Set_Val case and the control that shows it.</summary>
    Public Class Setting
        Public ReadOnly Name As String
        Public ReadOnly Control As Control
        Public ReadOnly Read As Func(Of Integer, Object)
        Public ReadOnly Write As Action(Of Integer, Object)

        Public Sub New(ByVal name As String, ByVal control As Control, ByVal read As Func(Of Integer, Object), ByVal write As Action(Of Integer, Object))
            Me.Name = name
            Me.Control = control
            Me.Read = read
            Me.Write = write
        End Sub
    End Class

    Protected Settings() As Setting = {}
    ''' <summary>The text each control showed after the last read, to find what was changed.</summary>
    Private ReadOnly Shown_Text As New Dictionary(Of Control, String)

    Private Sub frm_Settings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Get_Values()
    End Sub

    ''' <summary>Reads every case of the window and shows its values.</summary>
    Public Sub Get_Values()
        Dim id As Integer = CInt(Me.Name)
        For Each name As String In Settings.Select(Function(s) s.Name).Distinct()
            If Not Get_Val(name, id) Then Exit Sub
        Next
        For Each s As Setting In Settings
            If TypeOf s.Control Is ComboBox Then
                DirectCast(s.Control, ComboBox).SelectedIndex = CInt(s.Read(id))
            Else
                s.Control.Text = CStr(s.Read(id))
            End If
            Shown_Text(s.Control) = s.Control.Text
        Next
    End Sub

    ''' <summary>Writes the cases whose controls were changed, then shows what the device holds.</summary>
    Public Sub Apply_Changes()
        Dim id As Integer = CInt(Me.Name)
        Dim changed As New List(Of String)
        For Each s As Setting In Settings
            If s.Control.Text <> Shown_Text(s.Control) Then
                If TypeOf s.Control Is ComboBox Then
                    s.Write(id, DirectCast(s.Control, ComboBox).SelectedIndex)
                Else
                    s.Write(id, Val(s.Control.Text))
                End If
                If Not changed.Contains(s.Name) Then changed.Add(s.Name)
            End If
        Next
        For Each name As String In changed
            Set_Val(name, id)
        Next
        Get_Values()
    End Sub

    Private Sub btn_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Apply.Click
        Apply_Changes()
    End Sub

    Private Sub frm_Settings_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Label_Refresh(Me.Text)
        Selected_ID = CInt(Me.Name)
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        frm_Win_Navi.Del_Win(Me.Text)
        Me.Close()
    End Sub

End Class
