Imports System.Threading
Imports System.Collections.Concurrent

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test body on one long-lived UI thread, as the program runs on its one form thread,
''' and pumps its messages while a test waits for the program.
''' </summary>
Public Module UI
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private _thread As Thread

    Public Sub Run(ByVal body As Action)
        If _thread Is Nothing Then
            _thread = New Thread(Sub()
                                     For Each item In Work.GetConsumingEnumerable()
                                         item()
                                     Next
                                 End Sub)
            _thread.IsBackground = True
            _thread.SetApartmentState(ApartmentState.STA)
            _thread.Start()
        End If
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Pumps messages until the condition holds, failing after the timeout.</summary>
    Public Sub Pump(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 20)
        Dim until As Date = Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            If condition() Then Return
            Thread.Sleep(20)
        Loop While Now < until
        Throw New TimeoutException("the program did not get there in " & seconds & " s")
    End Sub

    ''' <summary>Pumps messages for a while, so timers tick.</summary>
    Public Sub Wait(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Now < until
    End Sub

    ''' <summary>
    ''' Answers every message box the program shows with this result while the returned timer
    ''' runs, and keeps the texts of their buttons and titles.
    ''' </summary>
    Public Function Answer(ByVal result As DialogResult, ByVal texts As List(Of String)) As System.Windows.Forms.Timer
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If box.GetType().Name = "MessageBoxForm" AndAlso box.Visible Then
                                       texts.Add(String.Join(" ", box.Controls.Cast(Of Control)().Select(Function(c) c.Text)) & box.Text)
                                       box.DialogResult = result
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    Public Function Main() As frm_Main
        Return ADP1047.My.MyProject.Forms.frm_Main
    End Function

    ''' <summary>The open device window with this title ending, or Nothing.</summary>
    Public Function Window(ByVal title As String) As Form
        Return Main().MdiChildren.FirstOrDefault(Function(f) f.Text.EndsWith(title))
    End Function

    ''' <summary>
    ''' Starts the program as its start does, on the adapters the setting names (none when empty):
    ''' the main window, the splash, the scan. With adapters, the scan's OK is pressed.
    ''' </summary>
    Public Sub Start(Optional ByVal bus As String = "")
        If Main().Visible Then Main().Close()
        TotalPhase.AardvarkApi.Plug(bus)
        Main().Show()
        Pump(Function() Not Application.OpenForms.OfType(Of frm_Splash)().Any())
        If bus <> "" Then
            Pump(Function() Application.OpenForms.OfType(Of frm_Devices)().First().lv_Devices.Items.Count > 0)
            Application.OpenForms.OfType(Of frm_Devices)().First().btn_OK.PerformClick()
        End If
        Pump(Function() Not Scan AndAlso Not Application.OpenForms.OfType(Of frm_Devices)().Any())
    End Sub

    ''' <summary>
    ''' Starts a scan from Link and closes its window without OK: the device windows are closed and
    ''' no call reaches the bus until the next scan.
    ''' </summary>
    Public Sub Close_Scan_Without_OK()
        ADP1047.My.MyProject.Forms.frm_Link.btn_Scan.PerformClick()
        Pump(Function() Application.OpenForms.OfType(Of frm_Devices)().Any(Function(f) f.lv_Devices.Items.Count > 0))
        Application.OpenForms.OfType(Of frm_Devices)().First().Close()
    End Sub
End Module
