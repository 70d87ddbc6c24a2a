' Holds the form's per-control Boolean arrays and an integer setting, builds the controls through
' InitializeComponent in the constructor, and releases the designer's component container on
' disposal.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Friend Class frmWL21MM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each array declared with upper bound 5 holds six entries, indices 0 through 5, all starting
    ''' False.
    ''' </summary>
    Private txtJidouNoIn(5) As Boolean
    Private chkINSMS1In(5) As Boolean
    Private chkINSMS2In(5) As Boolean
    Private chkINSMS3In(5) As Boolean
    Private chkINSMS4In(5) As Boolean
    Private chkINSMS5In(5) As Boolean
    Private chkINSMS6In(5) As Boolean
    Private chkINSMS7In(5) As Boolean
    Private chkINSMS8In(5) As Boolean
    Private chkTeikiSMSIn(5) As Boolean
    Private chkTeihukuSMSIN(5) As Boolean
    Private chkIN1In(5) As Boolean
    Private chkIN2In(5) As Boolean
    Private chkIN3In(5) As Boolean
    Private chkIN4In(5) As Boolean
    Private chkIN5In(5) As Boolean
    Private chkIN6In(5) As Boolean
    Private chkIN7In(5) As Boolean
    Private chkIN8In(5) As Boolean
    Private chkZenOrTeiIn(5) As Boolean
    Private chkTeihukuIN(5) As Boolean
    ''' <summary>
    ''' Starts at 10000 for every new form instance.
    ''' </summary>
    Private intTtpTime As Integer = 10000

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' The component container is released only when Disposing is True, while the base form is
        ' disposed either way.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

End Class
