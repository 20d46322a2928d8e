Imports System.IO

''' <summary>
''' The message templates of the company (SMS\*.rtf and EMAIL\*.rtf, the files the notify forms
''' load): the chosen one opens in its workshop, with the fixed tags.
''' </summary>
Public Class frmTemplates

    Private Sub frmTemplates_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' "SMS Sale Invoice" and "EMAIL Sale Invoice" are the titles the workshops take.
        For Each folder In {"SMS", "EMAIL"}
            If Directory.Exists(folder) Then ListBoxControl1.Items.AddRange(Directory.GetFiles(folder, "*.rtf").Select(Function(f) CObj(Path.GetFileNameWithoutExtension(f))).ToArray())
        Next
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click, ListBoxControl1.DoubleClick
        If ListBoxControl1.SelectedItem Is Nothing Then Exit Sub
        Dim title As String = ListBoxControl1.SelectedItem.ToString
        If title.StartsWith("EMAIL ") Then
            Child(New Email_WorkShop(New List(Of String), "Email " & title.Substring("EMAIL ".Length)), False)
        Else
            Child(New SMS_WorkShop(New List(Of String), title), False)
        End If
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        FindForm().DialogResult = DialogResult.Yes
    End Sub
End Class
