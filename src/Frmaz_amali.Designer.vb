Partial Class Frmaz_amali
	Inherits System.Windows.Forms.Form

	Public Sub New()
		InitializeComponent()
	End Sub

	'Form reemplaza a Dispose para limpiar la lista de componentes.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub
	
	'Requerido por el Diseñador de Windows Forms
	Private components As System.ComponentModel.IContainer
	
	Private a As Integer = 0
	
	Private dBind As New BindingSource
	
	Private num1 As Integer = 0
	
	Private counter_qu As Integer = 0
	
	Private nomreh As Long = 0
	
	Private next_clickas As Boolean = False
	
	Private critical As Integer = 0
	
	Private t As Integer = 0
	
	
	Private otkMailItem As String = "IPM.Note"
	
	
	Private exit_test As Boolean = False
	
	Private Previous_question As Boolean = False
	
	Private Review_next_question As Boolean = False
	
	Private Review_Previous_question As Boolean = False
	
	Private err As Boolean = False
	
End Class
