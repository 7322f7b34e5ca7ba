' Shows a dialog where the user picks an object type and a designation, either typed or chosen
' from a list-of-values form, and hands the result back through the two public properties.
' Changing the type clears the designation and sets its typing limit. The LOV button opens frmLOV
' with a catalog key and copies its chosen number and constellation code into the text boxes. OK
' checks the input and copies both boxes into the properties before closing, while Cancel blanks
' them before closing, so an empty designation means nothing was chosen.
Imports System.Windows.Forms.Cursors
Public Class frmFindConstObj

#Region " Windows Form Designer generated code "

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

#End Region

#Region " Public Properties "
	''' <summary>
	''' Holds the returned designation; it starts empty and is reset to empty on Cancel or when OK
	''' finds missing input.
	''' </summary>
	Private _findObjectNbr As String = ""
	Public Property findObjectNbr() As String
		Get
			Return _findObjectNbr
		End Get
		Set(ByVal Value As String)
			_findObjectNbr = Value
		End Set
	End Property

	Private _findObjectConst As String = ""
	Public Property findObjectConst() As String
		Get
			Return _findObjectConst
		End Get
		Set(ByVal Value As String)
			_findObjectConst = Value
		End Set
	End Property
#End Region

	Private Sub cmbObjectType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbObjectType.SelectedIndexChanged
		Try
			TxtObjectNbr.Text = ""
			' Types not listed here, such as "Star Name" or "My Objects", keep whatever MaxLength
			' was set last, so switching from NGC to Star Name leaves a limit of 4. MaxLength only
			' limits typing, so longer values written in code by the LOV button are still
			' accepted.
			Select Case cmbObjectType.Text
				Case "Messier"
					TxtObjectNbr.MaxLength = 3
				Case "NGC"
					TxtObjectNbr.MaxLength = 4
				Case "LX Align Star"
					TxtObjectNbr.MaxLength = 10
				Case "Constellation"
					TxtObjectNbr.MaxLength = 3
				Case "Herschel"
					TxtObjectNbr.MaxLength = 20
			End Select
		Catch ex As Exception
			MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
		End Try
	End Sub

	Private Sub cmbObjectType_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbObjectType.KeyPress
		' Leaves the key to the combo box's default handling, so typed input reaches it.
		e.Handled = False
	End Sub

	Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
		Try
			' Both values are blanked so that a cancelled dialog returns no selection.
			findObjectNbr = ""
            findObjectConst = ""
			Me.Close()
		Catch ex As Exception
			MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
		End Try
	End Sub

	Private Sub cmdLOV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLOV.Click
		Try
			Dim frm As New frmLOV
			' Maps the displayed type name to the key frmLOV uses to choose its list.
			Select Case cmbObjectType.Text
				Case "Messier"
					frm.lovObject = "MESSIER"
				Case "Caldwell"
				frm.lovObject = "CALDWELL"
				Case "NGC"
                    frm.lovObject = "NGC"
                Case "LX Align Star"
                    frm.lovObject = "ALIGN STAR"
                Case "Constellation"
					frm.lovObject = "CONST"
				Case "My Objects"
					frm.lovObject = "BEST OBJECT"
				Case "Star Name"
                    frm.lovObject = "STAR NAME"
                Case "Herschel"
                    frm.lovObject = "HERSCHEL"
                ' With no type chosen, only this message appears; the check below then skips
                ' showing the list.
                Case Is = ""
				MsgBox("Object Type must be specified for LOV context")
			End Select

			If cmbObjectType.Text <> "" Then
				frm.ShowDialog()
				' An empty outObjectNbr means the list returned nothing, so the current text is
				' left as it was.
				If Not frm.outObjectNbr = "" Then
					Select Case cmbObjectType.Text
						Case "Messier", "Caldwell"
							TxtObjectNbr.Text = frm.outObjectNbr
                            TxtObjectConst.Text = frm.outObjectConstCode
                        Case "NGC"
                            TxtObjectNbr.Text = frm.outObjectNbr
                            TxtObjectConst.Text = frm.outObjectConstCode
                        Case "LX Align Star"
                            TxtObjectNbr.Text = frm.outObjectNbr
                            TxtObjectConst.Text = frm.outObjectConstCode
                        Case "Constellation"
                            TxtObjectNbr.Text = frm.outObjectNbr
                            TxtObjectConst.Text = frm.outObjectConstCode
                        Case "My Objects"
                            TxtObjectNbr.Text = frm.outObjectNbr
                            TxtObjectConst.Text = frm.outObjectConstCode
                        Case "Star Name"
                            TxtObjectNbr.Text = frm.outObjectNbr
                            TxtObjectConst.Text = frm.outObjectConstCode
                        Case "Herschel"
                            TxtObjectNbr.Text = frm.outObjectNbr
                            TxtObjectConst.Text = frm.outObjectConstCode
                    End Select
                End If
			End If
			' ShowDialog does not dispose the form it shows, so it is disposed here even when no
			' list was shown.
			frm.Dispose()

		Catch ex As Exception
			MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
		End Try
	End Sub

	Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

		Try
            ' Only type and designation are required, so the constellation code may be empty; on
            ' failure the form stays open.
            If cmbObjectType.Text = "" Or TxtObjectNbr.Text = "" Then
                MsgBox("Object Type and Designation must be populated (use List Of Values)")
                findObjectNbr = ""
                findObjectConst = ""
                Exit Sub
            Else
                findObjectNbr = TxtObjectNbr.Text
                findObjectConst = TxtObjectConst.Text
            End If

			' Closing happens only after the properties are set, so they hold the values the user
			' confirmed.
			Me.Close()
		Catch ex As Exception
			MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
		End Try
	End Sub

	Private Sub frmFindConstObj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

	End Sub

End Class
