Imports System.IO

''' <summary>
''' Edits an e-mail template: "Email Sale Invoice" is saved as EMAIL\EMAIL Sale Invoice.rtf, the
''' file the notify form loads for e-mail. Otherwise as SMS_WorkShop.
''' </summary>
Public Class Email_WorkShop
    Inherits SMS_WorkShop

    Sub New(ByVal colList As List(Of String), ByVal title As String)
        MyBase.New(colList, title)
    End Sub

    Protected Overrides Function TemplateFile() As String
        Return Path.Combine("EMAIL", "EMAIL " & Title.Substring("Email ".Length) & ".rtf")
    End Function
End Class
