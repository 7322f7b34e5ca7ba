''' <summary>
''' Always-on-top popup with read-only description text above a picture box.
''' </summary>
Public Class frmItemInfoPopup

#Region " Windows Form Designer generated code "

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

#End Region

	Private Sub frmItemInfoPopup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

	End Sub

End Class
