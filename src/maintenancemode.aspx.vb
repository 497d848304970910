' Shows who holds maintenance mode and who is signed in, then ends the current session. On first
' load, Page_Load adds the CSS styling and calls GetMaintenanceModeUserInfo, which reads the
' maintenance-mode user from the database into the UserID, FirstName and Surname labels. It then
' copies the current session's values into the Current labels. The session values must be read
' before Session.Abandon runs. On a postback nothing happens.
Imports System
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports Passwordstate

Partial Class help_maintenancemode
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        If Not Page.IsPostBack Then

            litHead.Text = Environment.NewLine + Common.ReturnCSSStyling()
            GetMaintenanceModeUserInfo()

            ' Decoding before encoding keeps already-encoded text from being encoded twice:
            ' "&amp;" becomes "&", then "&amp;" again.
            CurrentUserID.Text = HttpUtility.HtmlEncode(HttpUtility.HtmlDecode("UserID: " & Session("UserID")))
            CurrentFirstName.Text = HttpUtility.HtmlEncode(HttpUtility.HtmlDecode("FirstName: " & Session("FirstName")))
            CurrentSurname.Text = HttpUtility.HtmlEncode(HttpUtility.HtmlDecode("Surname: " & Session("Surname")))


            ' This comes after the Current labels are filled, so they still show the signed-in
            ' user's values.
            Session.Abandon()
            ' An empty ASP.NET_SessionId cookie replaces the browser's session id, so the next
            ' request does not reuse the abandoned session.
            Response.Cookies.Add(New HttpCookie("ASP.NET_SessionId", ""))

        End If

    End Sub


    Public Sub GetMaintenanceModeUserInfo()

        Dim SQLStatement As String = ""
        Dim Reader As OleDb.OleDbDataReader = Nothing
        Dim ExecuteSQL As OleDb.OleDbCommand = Nothing
        Dim UserAccountsConn As OleDb.OleDbConnection = Nothing

        Try

            ' The SQLNCLI11 provider name is put in front of the configured connection string,
            ' because an OleDb connection needs a provider while the stored string does not name
            ' one.
            UserAccountsConn = New OleDb.OleDbConnection("Provider=SQLNCLI11;" & ConfigurationManager.ConnectionStrings("PasswordstateConnectionString").ConnectionString)
            UserAccountsConn.Open()


            SQLStatement = "SELECT UserAccounts.UserID, UserAccounts.FirstName, UserAccounts.Surname, SystemSettings.MaintenanceModeUserID "
            SQLStatement += "From [UserAccounts] "
            ' The inner join returns a row only when MaintenanceModeUserID matches an existing
            ' user; otherwise the labels read "Unknown".
            SQLStatement += "INNER Join [SystemSettings] On SystemSettings.MaintenanceModeUserID = UserAccounts.UserID"


            ExecuteSQL = New OleDb.OleDbCommand(SQLStatement, UserAccountsConn)
            Reader = ExecuteSQL.ExecuteReader()

            If Reader.HasRows = True Then

                ' If several rows match, each one overwrites the labels, so the last row read is
                ' what is shown.
                While Reader.Read()

                    UserID.Text = HttpUtility.HtmlEncode(HttpUtility.HtmlDecode("UserID: " & Reader("UserID").ToString))
                    FirstName.Text = HttpUtility.HtmlEncode(HttpUtility.HtmlDecode("FirstName: " & Reader("FirstName").ToString))
                    Surname.Text = HttpUtility.HtmlEncode(HttpUtility.HtmlDecode("Surname: " & Reader("Surname").ToString))

                End While

            Else

                UserID.Text = "UserID: Unknown"
                FirstName.Text = "FirstName: Unknown"
                Surname.Text = "Surname: Unknown"

            End If

        Catch ex As Exception

            ' On any failure the error is stored and logged, and the labels keep whatever text
            ' they had before.
            HttpContext.Current.Session("ErrorCode") = ex.Message
            HttpContext.Current.Session("stacktrace") = ex.StackTrace

            Common.AddDebugInfoData("General Error", "Error Code = " & ex.Message & ", StackTrace = " & ex.StackTrace, "Error")

            Exit Sub

        Finally

            ' Runs on the error path too, so the reader and connection are always released.
            If Reader IsNot Nothing Then Reader.Dispose()
            If ExecuteSQL IsNot Nothing Then ExecuteSQL.Dispose()
            If UserAccountsConn IsNot Nothing Then UserAccountsConn.Dispose()

        End Try

    End Sub

End Class
