Imports System.Windows.Forms
Imports MitaTix

''' <summary>
''' The start as a user goes through it on a first run (the test run's HOME is new, so the licence
''' stand-in starts a trial): the server dialog, sign-in, the welcome screens, the trial check, the
''' company and the mode, up to the main window.
''' </summary>
<Collection("Database")>
Public Class StartTests
    ReadOnly db As SqlServerFixture

    Public Sub New(db As SqlServerFixture)
        Me.db = db
    End Sub

    <Fact>
    Public Sub Sign_in_refuses_a_wrong_password_and_then_sets_the_session_for_the_company_choice()
        ' A company that admin (Login id 1) is allowed to use, as frmAllowedCompany allows one.
        Dim company = db.Insert("INSERT INTO Company (CompanyName, CompanyState) VALUES (@p0, 'Goa')", "Start Test Traders")
        db.Insert("INSERT INTO AllowUserForCompany (UserName, Company) VALUES (1, @p0)", company)
        ' The role mode start.sh sets: the program asks for its server.
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\RenriBex", "OnlyForLocalPC", "1")
        GlobalModule._UserName = 0
        GlobalModule._globalloginJson = Nothing
        GlobalModule._availablecompany.Clear()

        Dim attempts = 0, refused = False, trial = False, seenUser = -1, seenCompanies As Object() = Nothing
        Dim seenJson As Login_Json = Nothing, management = False
        Dim main = MitaTix.My.MyProject.Forms.Startup
        Using answers As New DialogAnswers(
            Function(f)
                Dim signIn = DialogAnswers.Find(Of Sign_in)(f)
                If TypeOf f Is frmConnectionAdmine Then
                    ' The server dialog: the test's own server instead of 127.0.0.1:1433.
                    MitaTix.My.MySettings.Default("MitaTixConnectionString") = db.ConnectionString
                    f.DialogResult = DialogResult.Yes
                ElseIf signIn IsNot Nothing Then
                    If attempts = 0 OrElse (attempts = 1 AndAlso refused) Then
                        signIn.TextEdit1.Text = "admin"
                        signIn.TextEdit2.Text = If(attempts = 0, "wrong", "admin")
                        attempts += 1
                        DialogAnswers.Press(signIn.SimpleButton1)
                    End If
                ElseIf f.Text = "Attention!" Then
                    If Not refused Then
                        ' Refused with a message while the sign-in card stays open and nobody is signed in.
                        refused = Application.OpenForms.Cast(Of Form)().Any(Function(o) DialogAnswers.Find(Of Sign_in)(o) IsNot Nothing) AndAlso GlobalModule._UserName = 0
                        DialogAnswers.Press(f, "OK")
                    End If
                ElseIf TypeOf f Is frmWelcome OrElse TypeOf f Is frmWhats_New Then
                    DialogAnswers.Press(DialogAnswers.Find(Of DevExpress.XtraEditors.SimpleButton)(f))
                ElseIf TypeOf f Is Trial Then
                    trial = True
                    DialogAnswers.Press(CType(f, Trial).SimpleButton1)
                ElseIf TypeOf f Is Select_Company AndAlso seenCompanies Is Nothing Then
                    seenUser = GlobalModule._UserName
                    seenJson = GlobalModule._globalloginJson
                    seenCompanies = GlobalModule._availablecompany.ToArray()
                    DialogAnswers.Press(CType(f, Select_Company).SimpleButton2)
                ElseIf TypeOf f Is SelectMode AndAlso Not management Then
                    management = True
                    DialogAnswers.Press(CType(f, SelectMode).SimpleButton1)
                ElseIf f Is main AndAlso management Then
                    f.Close()
                Else
                    Return False
                End If
                Return True
            End Function)
            Application.Run(main)
            Assert.False(answers.TimedOut)
        End Using

        Assert.True(refused)
        Assert.True(trial)
        Assert.Equal(1, seenUser)
        Assert.Equal({1, 1}, {seenJson.Expenses, seenJson.Receipt})
        Assert.Equal(New Object() {company}, seenCompanies)
        Assert.Equal(company, GlobalModule._CompanyCode)
        Assert.True(management)
    End Sub
End Class
