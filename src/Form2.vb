Option Strict Off
Option Explicit On

''' <summary>
''' About window; mod_Main creates one instance of it as uvpForm.
''' </summary>
Public Class Form2

	Public Sub New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

	Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
		Me.Close()
	End Sub
End Class
