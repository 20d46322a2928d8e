' Backs up the database file by compressing it into an archive with the .ShivaBackup extension at
' a path the user picks. Loading the form gives top-level DropDownButtons a grey border and stops
' them taking focus. DropDownButton4 asks for a target, removes any existing file there, then
' writes the archive.
Imports DevExpress.XtraEditors
Imports Shiva_ArchiveExpress
Public Class Backup
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)
        Dim sfd As New SaveFileDialog
        With sfd
            .Filter = "Backup File|*.ShivaBackup"
            .Title = "Save backup File"
            .ShowDialog()
        End With
        ' The dialog's result is not checked, so a cancelled dialog is caught only through its
        ' unset FileName, which returns before the wait indicator starts.
        If sfd.FileName = "" Then
            Exit Sub
        End If
        WaitStart()
        Dim z As New Zip
        Try
            ' Errors here, such as a missing file, are swallowed so compression still runs.
            IO.File.Delete(sfd.FileName)
        Catch ex As Exception
        End Try
        Try
            Msg(sfd.FileName)
            With z
                .ZipCompress({"DrateNex Office.mdf"}, "", sfd.FileName)
            End With
            Msg("OK")
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
        ' Errors in the block above are caught, so this runs after success or failure alike.
        WaitStop()
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub paintingthis(sender As Object, e As PaintEventArgs)
        ' Sender is typed Object, so ClientRectangle is resolved late at run time; this draws a
        ' one-pixel solid grey border on each paint.
        ControlPaint.DrawBorder(e.Graphics, sender.ClientRectangle,
                                Color.FromArgb(184, 184, 184), ButtonBorderStyle.Solid)
    End Sub

    Private Sub Backup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the form's direct children are scanned, so DropDownButtons nested in containers are
        ' left unchanged.
        For Each ctrl As Control In Me.Controls
            If TypeOf ctrl Is DropDownButton Then
                AddHandler ctrl.Paint, AddressOf paintingthis
                CType(ctrl, DropDownButton).AllowFocus = False
            End If
        Next
    End Sub

    Private Sub DropDownButton4_Click(sender As Object, e As EventArgs) Handles DropDownButton4.Click
        Dim sfd As New SaveFileDialog
        With sfd
            .Filter = "Backup File|*.ShivaBackup"
            .Title = "Save backup File"
            ' The suggested name is today's date, written without path separators.
            .FileName = Date.Now.ToString("yyyy-MM-dd")
        End With
        ' Unlike SimpleButton1, this checks for OK, so Cancel does nothing.
        If sfd.ShowDialog() = DialogResult.OK Then
            ' The task at once marshals its work back through Invoke, so compression still runs on
            ' the UI thread and blocks the form until it ends.
            Dim sk As New Task(
             Sub()
                 Me.Invoke(New Action(Sub()
                                          Dim z As New Zip
                                          Try
                                              IO.File.Delete(sfd.FileName)
                                          Catch ex As Exception
                                          End Try
                                          Try
                                              ' The database file in the program's folder, as the
                                              ' auto backup at start zips it.
                                              With z
                                                  .ZipCompress({"DrateNex Office.mdf"}, "", sfd.FileName)
                                              End With
                                              alert(Me.FindForm, "Backup finished!", "Succesfully backup has been created on local drive")
                                          Catch ex As Exception
                                              ' Failures here show only the exception's message
                                              ' text.
                                              Msg(ex.Message)
                                          End Try
                                      End Sub))
             End Sub)
            sk.Start()
        End If
    End Sub

    Private Sub DropDownButton2_Click(sender As Object, e As EventArgs)

    End Sub

End Class
