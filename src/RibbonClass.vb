Imports System.IO
Imports System.Data.Sql
Imports DevExpress.XtraEditors
Public Class RibbonClass
    ''' <summary>
    ''' Shows SMS_Manager in a dialog and saves only on OK. EndEdit commits the pending binding edit
    ''' before the table adapter writes the Company table, so the current row's changes reach the
    ''' database. Only after that do the shared _SMSAPI and _SMSRESPONSE take the text box values.
    ''' If Update throws, those globals stay unchanged and ErrorMessage reports the error.
    ''' </summary>
    Public Shared Function SMSMMANAGER()
        Dim XF As New SMS_Manager
        If XtraDialog.Show(XF, "SMS Manager", MessageBoxButtons.OKCancel) = DialogResult.OK Then
            Try
                XF.CompanyBindingSource.EndEdit()
                XF.CompanyTableAdapter.Update(XF.MitaTixDataSet.Company)
                _SMSAPI = XF.SMSURLTextEdit.Text
                _SMSRESPONSE = XF.SMSResponseTextEdit.Text
            Catch ex As Exception
                ErrorMessage(ex)
            End Try

        End If
    End Function
    ''' <summary>
    ''' Runs one non-query statement on its own connection, opened from the MitaTix connection
    ''' string setting. Exceptions are caught and not passed on, so the caller gets no signal
    ''' whether the statement ran.
    ''' </summary>
    Public Shared Function FireInternalDatabase(ByVal str As String)
        Try
            Using cn As New SqlClient.SqlConnection(My.Settings.MitaTixConnectionString)
                Using cmd As New SqlClient.SqlCommand(str, cn)
                    cn.Open()
                    cmd.ExecuteNonQuery()
                    cn.Close()
                End Using
            End Using
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Schema changes are applied one at a time through FireInternalDatabase. A statement that
    ''' fails, such as adding a column that already exists, does not stop the ones after it, so this
    ''' can be run repeatedly.
    ''' </summary>
    Public Shared Function FireUpdateDatabaseQuery()
        FireInternalDatabase(String.Format("alter table company add ActiveBank int"))
        FireInternalDatabase(String.Format("alter table Banks add [Branch Name] varchar(100)"))
        FireInternalDatabase(String.Format("alter table Banks add  [IFSC Code] varchar(100)"))
        FireInternalDatabase(String.Format("alter table [Business] alter column [Business Name] varchar(255)"))
    End Function

    ''' <summary>
    ''' Compares ProductVerson of the MasterSettings row with id 1 against GlobalModule._verson. On
    ''' a mismatch the user either takes the update path or the application exits.
    ''' </summary>
    Public Shared Function CheckDatabaseBuild()
        Dim db As New NewsDBMLDataContext
        Dim _verson = (From i In db.MasterSettings Where i.id = 1 Select i).FirstOrDefault()
        If _verson.ProductVerson <> GlobalModule._verson Then
            If Question("Product verson is miss match with database. Solve problem by update this software." & vbNewLine & "Do you want update?") Then
                Msg("W:At this moment we're going to grant the update permission to everyone, because it's may create major problem for everyone.")
                Try
                    WaitStart()
                    ' Arguments are showUI False, a 60000 millisecond connection timeout and
                    ' overwrite True, so an older copy in the temp folder is replaced. Only the
                    ' first line of the file is read as the published version.
                    My.Computer.Network.DownloadFile("ftp://ftp.drivehq.com/Update Manager/Jasmine Studio - Proffesional/Version.txt", Path.GetTempPath & "\" & "v123.batch", "<FTP_USER>", "<FTP_PASSWORD>", False, 60000, True)
                    Dim ras = File.ReadLines(Path.GetTempPath & "\" & "v123.batch")(0)
                    If ras = GlobalModule._verson Then
                        Msg("Product is Up-to-date")
                    Else
                        If Question(String.Format("You have new {0} Version available to update this product.{1}Do you want to close application and update", ras, vbNewLine)) Then
                            ' Update.exe is looked up relative to the current working directory.
                            ' When it is missing, the user is told to reinstall and the
                            ' application keeps running.
                            If Not File.Exists("Update.exe") Then
                                Msg("We've no resource path to update version, Please reinstall software again")
                            Else
                                Dim C = "ftp://ftp.drivehq.com/Update Manager/Jasmine Studio - Proffesional/Version.zip"
                                C = C.Replace(" ", "?")
                                ' The updater gets a single argument string: package URL, user and
                                ' password joined by '|', with a trailing '|'. The application
                                ' exits right after starting it.
                                Process.Start("Update.exe", C & "|<FTP_USER>|<FTP_PASSWORD>|")
                                Application.Exit()
                            End If
                        End If
                    End If
                Catch ex As Exception
                    ErrorMessage(ex)
                End Try
            Else
                ' Declining the update closes the application, so a mismatched build does not keep
                ' running against this database.
                Application.Exit()
            End If
        End If
    End Function
End Class
