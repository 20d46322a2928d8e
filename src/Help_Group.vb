''' <summary>
''' Shows a help document (Help/&lt;fileName&gt;.rtf beside the program) under its title; HelpDialoge
''' opens it.
''' </summary>
Public Class Help_Group
    Public Sub New(title As String, fileName As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LabelControl1.Text = title
        If IO.File.Exists("Help/" & fileName & ".rtf") Then
            RichEditControl1.LoadDocument("Help/" & fileName & ".rtf")
        Else
            RichEditControl1.Text = title & " is not installed with this copy."
        End If
    End Sub
End Class
