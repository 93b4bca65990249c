' Shows a transient help popup that closes on any key press, on a click on the form, its image or
' either label, or on losing focus, while Paint draws the description text and sizes the form to
' fit it.
Option Strict Off
Option Explicit On
Partial Friend Class frmDirektHilfe
  Private IsInitializing As Boolean

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		IsInitializing = True
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		IsInitializing = False
	End Sub

	Private Sub frmInformation_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
		Me.Close()
	End Sub
	
	Private Sub frmInformation_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.LostFocus
		' The Disposing check keeps Close from being called while the form is already being torn
		' down.
		If Not Me.Disposing Then Me.Close()
	End Sub
	
  Private Sub InfoImage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles InfoImage.Click
    Me.Close()
  End Sub
	
  Private Sub lblDescription_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblDescription.Click
    Me.Close()
  End Sub
	
  Private Sub lblHeader_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblHeader.Click
    Me.Close()
  End Sub
	
  Private Sub frmInformation_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Click
    Me.Close()
  End Sub
	
  Private Sub frmInformation_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
    Dim rect As RectangleF
    rect.X = lblDescription.Left
    rect.Y = lblDescription.Top
    rect.Width = lblDescription.Width
    ' A practically unbounded height lets DrawString wrap the text to the label's width without
    ' clipping it vertically.
    rect.Height = 100000
    e.Graphics.DrawString(lblDescription.Text, lblDescription.Font, Brushes.Black, rect)
    Dim Size As SizeF = e.Graphics.MeasureString(lblDescription.Text, lblDescription.Font, CInt(rect.Width))
    ' The form's height is the label's top plus the wrapped text height plus a 10-pixel margin,
    ' e.g. top 40 and text 60 give 110.
    Me.Height = CInt(rect.Top + Size.Height + 10)
  End Sub
End Class
