''' <summary>
''' Samples the device's input voltage, input current, output voltage and input power on its
''' timer and draws each as a trace of its last samples, scaled to the trace's own largest value.
''' </summary>
Public Class frm_Scope

    ''' <summary>
    ''' Each trace keeps at most this many samples, and the paint step divides the width by it, so a
    ''' full trace spans the whole box.
    ''' </summary>
    Private Const Sample_Count As Integer = 200
    Private ReadOnly Trace_Names() As String = {"IPV", "IPI", "OPV", "IPP"}
    Private ReadOnly Trace_Units() As String = {"V", "A", "V", "W"}
    Private ReadOnly Trace_Colors() As Color = {Color.Yellow, Color.Cyan, Color.Magenta, Color.Lime}
    ''' <summary>The samples of each trace, oldest first.</summary>
    Friend ReadOnly Traces() As List(Of Single) = {New List(Of Single), New List(Of Single), New List(Of Single), New List(Of Single)}

    Private Sub frm_Scope_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Readings are fetched in the Trace_Names order and then put into values in that same order,
    ''' so index k matches name, unit and colour.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim id As Integer = CInt(Me.Name)
        For Each reading As String In Trace_Names
            Get_Val(reading, id)
        Next
        Dim values() As Single = {IPV_Val(id), IPI_Val(id), OPV_Val(id), IPP_Val(id)}
        For k As Integer = 0 To 3
            Traces(k).Add(values(k))
            ' On the 201st sample the oldest is dropped, so each list holds at most 200.
            If Traces(k).Count > Sample_Count Then Traces(k).RemoveAt(0)
        Next
        pic_Scope.Invalidate()
    End Sub

    Private Sub pic_Scope_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pic_Scope.Paint
        ' The bottom 20 pixels are kept for the value text.
        Dim height As Single = pic_Scope.Height - 20
        Dim x_step As Single = pic_Scope.Width / Sample_Count
        For k As Integer = 0 To 3
            Dim samples As List(Of Single) = Traces(k)
            If samples.Count = 0 Then Continue For
            ' The floor keeps the division finite when all samples are zero.
            Dim full As Single = Math.Max(samples.Max(Function(v) Math.Abs(v)), 0.000001F)
            Using pen As New Pen(Trace_Colors(k)), brush As New SolidBrush(Trace_Colors(k))
                For i As Integer = 1 To samples.Count - 1
                    ' Example: a 200-pixel box gives height 180. With full = 12, a sample of 6 is
                    ' drawn at y = 180 - 0.5 × 170 = 95. Negative samples fall below the baseline.
                    e.Graphics.DrawLine(pen, (i - 1) * x_step, height - samples(i - 1) / full * (height - 10), i * x_step, height - samples(i) / full * (height - 10))
                Next
                ' The labels sit 160 pixels apart and show the newest sample.
                e.Graphics.DrawString(Trace_Names(k) & " " & Format(samples.Last(), "0.00") & " " & Trace_Units(k), Me.Font, brush, 10 + k * 160, height + 4)
            End Using
        Next
    End Sub

    Private Sub frm_Scope_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Label_Refresh(Me.Text)
        Selected_ID = CInt(Me.Name)
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        frm_Win_Navi.Del_Win(Me.Text)
        Me.Close()
    End Sub

End Class
