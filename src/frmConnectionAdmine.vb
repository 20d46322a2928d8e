Imports System.Runtime.CompilerServices
Imports System.Timers
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

''' <summary>
''' Dialog that collects a server address and SQL login, stores a connection string in the
''' application settings, and proves it by opening a connection before returning DialogResult.Yes to
''' its caller. Any address other than "." is pinged first, and the attempt stops if the host does
''' not answer; "." means the local server and uses Windows authentication. When the remember box is
''' checked, the address and credentials go to My.Settings on a successful connect and to the
''' registry each time the box changes. On load, a remembered entry starts a connection attempt
''' automatically.
''' </summary>
Public Class frmConnectionAdmine
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        GlobalModule.WaitStart()

        Dim ipa As String = ButtonEdit1.Text
        If ButtonEdit1.Text <> "." Then
            Try
                If My.Computer.Network.Ping(ipa) Then
                    Me.SimpleButton1.Image = My.Resources.QuickStylesSetAsDefault


                Else
                    Me.SimpleButton1.Image = My.Resources.Exclamation_Mark_11px
                    GlobalModule.Msg("We can't find the master PC")
                    Me.SimpleButton2.Enabled = True
                    Exit Sub
                End If
            Catch ex As System.Exception
                GlobalModule.Msg("Exception while pinging..")
                GlobalModule.ErrorMessage(ex)
                Me.SimpleButton2.Enabled = True
                Exit Sub
            End Try

        End If

        Try
            If ButtonEdit1.Text = "." Then
                My.Settings("MitaTixConnectionString") = String.Format("Data Source={0};Initial Catalog=DrateNex Office;Trusted_Connection=True", ".")
            Else
                Dim csb As New Data.SqlClient.SqlConnectionStringBuilder()
                csb.DataSource = ipa
                csb.InitialCatalog = "DrateNex Office"
                csb.PersistSecurityInfo = True
                csb.UserID = TextEdit1.Text
                csb.Password = TextEdit2.Text
                ' The setting is written before the test because the connection below reads its
                ' string back from it.
                My.Settings("MitaTixConnectionString") = csb.ConnectionString
            End If


            Using cn As New Data.SqlClient.SqlConnection
                cn.ConnectionString = CStr(My.Settings("MitaTixConnectionString"))
                cn.Open()
                ' A refused connection makes Open throw, so most failures land in the Catch; this
                ' Else only handles Open returning without an open state.
                If cn.State = ConnectionState.Open Then

                    WaitStop()
                    If CheckEdit1.Checked Then
                        My.Settings.ip = ButtonEdit1.Text
                        My.Settings.uname = TextEdit1.Text
                        My.Settings.password = TextEdit2.Text
                        My.Settings.rea = True
                    Else
                        ' Clearing rea stops the Load handler from auto-connecting next time;
                        ' uname and password keep their stored values.
                        My.Settings.ip = ""
                        My.Settings.rea = False
                    End If

                    My.Settings.Save()
                    Me.DialogResult = DialogResult.Yes
                    Exit Sub

                Else
                    Me.SeparatorControl1.LineColor = Color.Red
                    Msg("Failed to connect database")
                    Me.SimpleButton2.Enabled = True

                    cn.Close()
                End If

            End Using
        Catch ex As Exception
            Me.SeparatorControl1.LineColor = Color.Red
            Me.SimpleButton2.Enabled = True
            Msg("Failed to connect database while connecting")
            GlobalModule.ErrorMessage(ex)
        End Try
        WaitStop()

    End Sub

    Private Sub ButtonEdit1_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs)
    End Sub

    Private Sub frmConnectionAdmine_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Connect To Master"
        If My.Settings.rea Then
            ButtonEdit1.Text = My.Settings.ip
            TextEdit1.Text = My.Settings.uname
            TextEdit2.Text = My.Settings.password
            ' The fields are filled before the box is checked because checking it fires
            ' CheckEdit1_CheckedChanged, which copies the current field values to the registry.
            CheckEdit1.Checked = True
            ' Running the click handler during Load means a remembered, working server closes the
            ' dialog before the user can interact with it.
            SimpleButton2_Click(Nothing, Nothing)

        End If

    End Sub

    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged

        If CheckEdit1.Checked = True Then

            ' The values are captured only when the box is toggled, so later edits to the fields
            ' reach the registry only if the box is toggled again.
            setreg(_ProductName, "setadminestartupsave", "1")
            setreg(_ProductName, "setadminestartupsaveip", Me.ButtonEdit1.Text)
            setreg(_ProductName, "setadminestartupsaveusername", Me.TextEdit1.Text)
            setreg(_ProductName, "setadminestartupsavepassword", Me.TextEdit2.Text)

        Else
            setreg(_ProductName, "setadminestartupsave", "0")
            setreg(_ProductName, "setadminestartupsaveip", "")
            setreg(_ProductName, "setadminestartupsaveusername", "")
            setreg(_ProductName, "setadminestartupsavepassword", "")
        End If
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click

    End Sub
End Class
