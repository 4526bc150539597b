<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MDbase
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents rdbgcb As System.Windows.Forms.CheckBox
    Friend WithEvents subdr As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents MapDirL As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents EMRace As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents XRace As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' legedlst and leginst are arrays declared without a size, so they hold Nothing until
    ''' assigned. Reading Length or an element before then throws NullReferenceException, while
    ''' UBound raises an ArgumentNullException instead.
    ''' </summary>
    Private legedlst() As String
    Private leginst() As String
    ''' <summary>
    ''' These strings start as Nothing. VB's = operator treats Nothing as equal to an empty string,
    ''' but instance members such as Length or Trim throw on Nothing, so those calls need a value
    ''' assigned first.
    ''' </summary>
    Private legloc As String
    Private dbfilen As String
    Private mentrys As String
    ''' <summary>
    ''' mentryspl is an unsized array like legedlst, so it is Nothing until assigned.
    ''' </summary>
    Private mentryspl() As String
    ''' <summary>
    ''' ASCIIEncoding replaces every character above U+007F with "?" when encoding, and every byte
    ''' above 0x7F with "?" when decoding. Any accented or other non-ASCII text that passes through
    ''' this instance is therefore changed and cannot be recovered.
    ''' </summary>
    Private ascii As New System.Text.ASCIIEncoding()
    ''' <summary>
    ''' Unlike the other string fields, opn has a value from construction, so code that reads it
    ''' before any assignment sees "y" rather than Nothing.
    ''' </summary>
    Private opn As String = "y"

    ''' <summary>
    ''' InitializeComponent runs before anything else in the constructor. Any control field it
    ''' assigns is therefore in place before the form is shown or its events fire, and code placed
    ''' ahead of this call would still see those fields as Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even when disposing the container throws, so the
        ' base form always releases its window handle and child controls.
        Try
            ' disposing is False when the call comes from the finalizer, and other managed objects
            ' must not be touched then. The Nothing check covers the case where components was
            ' never assigned.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes every component that was added to it. A
                ' component added elsewhere is not covered by this call.
                components.Dispose()
            End If
        Finally
            ' The base Form dispose runs last, after the container is released, and it disposes
            ' the controls in the Controls collection.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
