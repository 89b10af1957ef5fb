' Form1's designer-managed half declares the window's buttons, labels, text boxes and panels, and
' builds them through InitializeComponent when the form is constructed. Dispose releases the
' designer's component container and then hands off to the base form. Two unsized two-dimensional
' string arrays are held as private form-level state.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every control field stays Nothing until InitializeComponent has run, so nothing should touch
    ''' the controls before this call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is still disposed even if releasing the
        ' components throws.
        Try
            ' The container is released only on an explicit Dispose, not during finalization; it
            ' can be Nothing when no component needed one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, Handles clauses can attach to them, and
    ''' assigning a new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents B_D2UP As System.Windows.Forms.Button
    Friend WithEvents B_D2DN As System.Windows.Forms.Button
    Friend WithEvents B_L2UP As System.Windows.Forms.Button
    Friend WithEvents B_L2DN As System.Windows.Forms.Button
    Friend WithEvents B_D1UP As System.Windows.Forms.Button
    Friend WithEvents B_D1DN As System.Windows.Forms.Button
    Friend WithEvents B_L1UP As System.Windows.Forms.Button
    Friend WithEvents B_L1DN As System.Windows.Forms.Button
    Friend WithEvents Lb_DataCount2 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents op3r As System.Windows.Forms.TextBox
    Friend WithEvents op3f As System.Windows.Forms.TextBox
    Friend WithEvents op2r As System.Windows.Forms.TextBox
    Friend WithEvents op2f As System.Windows.Forms.TextBox
    Friend WithEvents op1r As System.Windows.Forms.TextBox
    Friend WithEvents op1f As System.Windows.Forms.TextBox
    Friend WithEvents op2 As System.Windows.Forms.Button
    Friend WithEvents op1 As System.Windows.Forms.Button
    Friend WithEvents op3 As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents op4 As System.Windows.Forms.Button
    Friend WithEvents op4r As System.Windows.Forms.TextBox
    Friend WithEvents op4f As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label

    ''' <summary>
    ''' Class-level Dim makes these arrays Private; they are Nothing until assigned or ReDim'd, so
    ''' indexing them earlier throws NullReferenceException.
    ''' </summary>
    Dim DSP1(,) As String
    Dim DSP2(,) As String
End Class
