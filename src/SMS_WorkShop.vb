Imports System.IO

''' <summary>
''' Edits an SMS template: the notify form of the title loads SMS\&lt;title&gt;.rtf and replaces
''' each [Field] tag with that field's value. A double click on a field (or Insert) puts its tag at the cursor.
''' </summary>
Public Class SMS_WorkShop
    Protected Title As String

    Sub New(ByVal colList As List(Of String), ByVal title As String)
        Me.Title = title
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ' The notify forms replace these tags besides the fields of their grid.
        ListBoxControl1.Items.AddRange(colList.Concat({"Today Date", "Yesterday", "Next Day", "Company Name", "Company State", "Company Address"}).Distinct().Cast(Of Object).ToArray())
        LabelControl1.Text = title
    End Sub

    ''' <summary>
    ''' The file the notify forms load for this title.
    ''' </summary>
    Protected Overridable Function TemplateFile() As String
        Return Path.Combine("SMS", Title & ".rtf")
    End Function

    Private Sub SMS_WorkShop_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If File.Exists(TemplateFile) Then RichTextBox1.LoadFile(TemplateFile)
    End Sub

    Private Sub ListBoxControl1_DoubleClick(sender As Object, e As EventArgs) Handles ListBoxControl1.DoubleClick, SimpleButton2.Click
        If ListBoxControl1.SelectedItem Is Nothing Then Exit Sub
        RichTextBox1.SelectedText = "[" & ListBoxControl1.SelectedItem.ToString & "]"
        RichTextBox1.Focus()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Directory.CreateDirectory(Path.GetDirectoryName(TemplateFile))
            RichTextBox1.SaveFile(TemplateFile, RichTextBoxStreamType.RichText)
            Close()
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub
End Class
