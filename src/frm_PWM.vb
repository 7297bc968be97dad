' Declares the designer half of a Windows Forms window: labels, group boxes, drop-down lists and
' two buttons, plus a few form-level fields. The constructor builds the controls through
' InitializeComponent, and Dispose releases the component container before the base form cleans
' up.
Imports TotalPhase.AardvarkApi

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_PWM
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers in the other part of this partial class attach to these
    ''' controls with Handles clauses.
    ''' </summary>
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_ModL As System.Windows.Forms.ComboBox
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents cmb_ModH As System.Windows.Forms.ComboBox
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_Freq As System.Windows.Forms.ComboBox
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_deltaT As System.Windows.Forms.Label
    Friend WithEvents cmb_DeltaT2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_DeltaT1 As System.Windows.Forms.ComboBox
    Friend WithEvents btn_Reset As System.Windows.Forms.Button
    Friend WithEvents btn_PSON As System.Windows.Forms.Button

    'User-Defined Variables
    Dim MH As Single
    ''' <summary>
    ''' Single fields start at 0 until assigned.
    ''' </summary>
    Dim ML As Single
    ''' <summary>
    ''' Starts as False until some code sets it.
    ''' </summary>
    Dim Variable_Change As Boolean

    ''' <summary>
    ''' The debugger steps over this constructor by default because of this attribute.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure base disposal still runs if disposing the container throws.
        Try
            ' components can be Nothing when no component needed a container. disposing is False
            ' on the finalizer path, where managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
