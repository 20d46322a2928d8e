Imports System.IO
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Workstation
Public Class XtraClasses
    ''' <summary>
    ''' Captures the primary screen into a bitmap of the same size and writes a fixed caption in
    ''' 15pt Segoe UI at (300, 300). It then asks SaveFile for a target path, passing ".bmp" and
    ''' today's date formatted dd-MMM-yy.
    ''' </summary>
    Public Shared Sub Shot()
        Try
            Dim ActiveSize As Size = New Size(My.Computer.Screen.Bounds.Width, My.Computer.Screen.Bounds.Height)
            Using screenBitmap As Bitmap = New Bitmap(My.Computer.Screen.Bounds.Width, My.Computer.Screen.Bounds.Height)
                Using graphic As Graphics = Graphics.FromImage(screenBitmap)
                    graphic.CopyFromScreen(New Point(0, 0), New Point(0, 0), ActiveSize)
                    Using fnt As New Font("Segoe UI", 15)
                        graphic.DrawString("Northwind Users", fnt, Brushes.Black, 300, 300)
                    End Using
                End Using
                ' The caption is already on the bitmap once the Graphics object is disposed, so
                ' saving after that block keeps it. When SaveFile returns an empty path, nothing
                ' is written.
                Dim Gr As Object = SaveFile(".bmp", Date.Now.ToString("dd-MMM-yy"))
                If Gr <> "" Then
                    screenBitmap.Save(CStr(Gr))
                End If
            End Using
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Downloads a version text file into the temp folder and compares its first line with _verson.
    ''' A difference only shows a message; nothing is installed. Any failure, whether network or
    ''' file, ends in one generic message.
    ''' </summary>
    Public Shared Function UpdateVerson()
        WaitStart()
        Try
            ' File.Delete does nothing when the file is not there.
            File.Delete(System.IO.Path.GetTempPath() & "/Framework.txt")
            ' This DownloadFile overload does not overwrite an existing file, which is why the
            ' delete above is needed. Without it, a second check would throw and show the failure
            ' message.
            My.Computer.Network.DownloadFile("ftp://ftp.drivehq.com/Update Manager/Pineapple Studio/Verson.txt", System.IO.Path.GetTempPath() & "/Framework.txt", "<FTP_USER>", "<FTP_PASSWORD>")
            Using sr As New StreamReader(System.IO.Path.GetTempPath() & "/Framework.txt")
                Dim first As String = sr.ReadLine()
                If _verson <> first Then
                    Msg("Congratulation! We have new " & first & " Version available. Try newer feature now.")
                End If
            End Using
        Catch ex As Exception
            Msg("We failed to check new verson of this product!")
        End Try
    End Function

    ''' <summary>
    ''' Puts the registered-state text on Startup first as the default, then replaces it when
    ''' LicenseManagement reports "Trial" or "Expired". Any other License value keeps the registered
    ''' text. Both of those branches open the Trial form through Child.
    ''' </summary>
    Public Shared Sub Activation()
        Startup.LabelControl2.Text = " <B>Product Registered:</b>   This product is registered for life time, Try to check update in week.   "
        Startup.SimpleButton3.Text = "Update"
        Dim obj As LicenseManagement

        obj = New LicenseManagement("Speech", _ProductName, 15)
        If obj.License = "Trial" Then
            Startup.SimpleButton3.Visible = False
            Startup.LabelControl2.Visible = False
            Startup.SimpleButton3.Text = "Activate"
            ' The Trial button shows the remaining days from RestDays, and the label shows
            ' ExpireDate formatted "dddd, dd MMM yy". The tags inside the strings are DevExpress
            ' control markup.
            Trial.SimpleButton1.Text = "Try Jasmine Studio" & "<br>" & "<size=10><color=gray>Evaluate Jasmine for " & obj.RestDays.ToString & " days</size>"
            Startup.LabelControl2.Text = " <B>Product Activation:</b>   This product will expired On " & obj.ExpireDate.ToString("dddd, dd MMM yy") & ". Please activate it soon.   "
            Startup.SimpleButton3.Visible = True
            Startup.LabelControl2.Visible = True
            Child(Trial, False)
        ElseIf obj.License = "Expired" Then
            Startup.SimpleButton3.Visible = False
            Startup.LabelControl2.Visible = False
            Startup.SimpleButton3.Text = "Over"
            Startup.LabelControl2.Text = " <B>Product Expired:</b>   This product is now expired, Buy now license and activate it"
            ' When the license has expired, the Trial button is disabled so the trial cannot be
            ' started, and the form title changes to "Expired!".
            Trial.SimpleButton1.Enabled = False
            Trial.SimpleButton1.Text = "<color=gray>Try Jasmine Studio<br><size=10>Product Expired!!!</size>"
            Trial.Text = "Expired!"
            Startup.SimpleButton3.Visible = True
            Startup.LabelControl2.Visible = True
            Child(Trial, False)
        End If
        Dim h As LicenseManagement
        ' The license is evaluated again with the same arguments after the Trial form is shown. An
        ' "Expired" result here closes the application.
        h = New LicenseManagement("Speech", _ProductName, 15)
        If h.License = "Expired" Then
            Application.Exit()
        End If
    End Sub
End Class
