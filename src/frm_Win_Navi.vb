''' <summary>
''' Lists the open device windows by title. Choosing an entry brings that window forward.
''' </summary>
Public Class frm_Win_Navi

    Public Sub Add_Win(ByVal title As String)
        lst_Win.Items.Add(title)
    End Sub

    Public Sub Del_Win(ByVal title As String)
        lst_Win.Items.Remove(title)
    End Sub

    Private Sub lst_Win_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_Win.SelectedIndexChanged
        For Each frm As Form In frm_Main.MdiChildren
            If frm.Text = lst_Win.Text Then frm.Activate()
        Next
    End Sub

End Class
