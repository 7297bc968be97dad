' Stand-in for the Flash ActiveX control (AxShockwaveFlashObjects.AxShockwaveFlash). Flash is a
' renderer and is not rebuilt here: this plain control plays the movie's part plainly. It shows
' which movie it holds, the frame last asked for and the variables last set, and it has a text
' box where typing "command args" and Enter raises FSCommand, as a click in the movie would.
Imports System.ComponentModel
Imports System.Drawing

Namespace AxShockwaveFlashObjects

    Public Class _IShockwaveFlashEvents_FSCommandEvent
        Public command As String
        Public args As String

        Public Sub New(ByVal command As String, ByVal args As String)
            Me.command = command
            Me.args = args
        End Sub
    End Class

    Public Delegate Sub _IShockwaveFlashEvents_FSCommandEventHandler(ByVal sender As Object, ByVal e As _IShockwaveFlashEvents_FSCommandEvent)

    Public Class AxShockwaveFlash
        Inherits UserControl
        Implements ISupportInitialize

        Public Event FSCommand As _IShockwaveFlashEvents_FSCommandEventHandler

        Private ReadOnly _variables As New SortedDictionary(Of String, String)
        Private ReadOnly _view As New Label()
        Private ReadOnly _input As New TextBox()
        Private _movie As String = ""
        Private _frame As Integer

        Public Sub New()
            _view.Dock = DockStyle.Fill
            _view.Font = New Font(FontFamily.GenericMonospace, 8)
            _input.Dock = DockStyle.Bottom
            AddHandler _input.KeyDown, AddressOf Input_KeyDown
            Controls.Add(_view)
            Controls.Add(_input)
            BorderStyle = BorderStyle.FixedSingle
        End Sub

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property OcxState As AxHost.State

        Public Property Movie As String
            Get
                Return _movie
            End Get
            Set(ByVal value As String)
                _movie = value
                ShowState()
            End Set
        End Property

        ''' <summary>The variables last set, by name, as the movie would hold them.</summary>
        Public ReadOnly Property Variables As IDictionary(Of String, String)
            Get
                Return _variables
            End Get
        End Property

        Public Sub SetVariable(ByVal name As String, ByVal value As String)
            _variables(name) = value
            ShowState()
        End Sub

        Public Sub GotoFrame(ByVal FrameNum As Integer)
            _frame = FrameNum
            ShowState()
        End Sub

        ''' <summary>
        ''' Raises FSCommand for a line "command args", as the text box does on Enter.
        ''' </summary>
        Public Sub SendCommand(ByVal line As String)
            Dim parts() As String = line.Trim().Split(New Char() {" "c}, 2)
            RaiseEvent FSCommand(Me, New _IShockwaveFlashEvents_FSCommandEvent(parts(0), If(parts.Length > 1, parts(1), "")))
        End Sub

        Private Sub Input_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Enter AndAlso _input.Text.Trim() <> "" Then
                Dim line As String = _input.Text
                _input.Clear()
                e.SuppressKeyPress = True
                SendCommand(line)
            End If
        End Sub

        Private Sub ShowState()
            Dim text As New System.Text.StringBuilder()
            text.AppendLine("Flash movie: " & IO.Path.GetFileName(_movie.Replace("\", "/")) & "   frame " & _frame)
            For Each pair In _variables
                text.Append(pair.Key & "=" & pair.Value & "  ")
            Next
            _view.Text = text.ToString()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
