''' <summary>
''' Every control, data binding and validation rule comes from InitializeComponent.
''' </summary>
Public Class frmAdd_Expanses

End Class
