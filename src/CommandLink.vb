''' <summary>
''' Subclasses the standard Button and ORs &amp;HE into its window style bits before the control's
''' handle is created.
''' </summary>
Public Class CommandLink
	Inherits System.Windows.Forms.Button

	Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
		Get
			Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
			cp.Style = cp.Style Or &HE
			Return cp
		End Get
	End Property
End Class
