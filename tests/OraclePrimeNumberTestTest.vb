''' <summary>
''' フォームの各ジョブ (README のユーザーで stubs/setup.sh の MariaDB に接続)
''' </summary>
Public Class OraclePrimeNumberTestTest

    ''' <summary>
    ''' The same name serves as the login and, as OracleConnection.Open sets the database to the
    ''' user ID, as the schema that holds the PrimeNumber function.
    ''' </summary>
    Private Const User As String = "alrelio"
    Private Const Password As String = "alrelio0612"

    ''' <summary>
    ''' Searches nested containers too and takes the first match, so a misspelled name fails with an
    ''' index error, not Nothing.
    ''' </summary>
    Private Shared Function Find(ByVal form As Form, ByVal name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    ''' <summary>
    ''' フォームを表示し、接続情報を入力して接続ボタンを押す
    ''' </summary>
    Private Shared Sub Connect(ByVal form As OraclePrimeNumberTest, ByVal password As String)
        ' PerformClick acts only on a visible, enabled button, so the form must be shown before
        ' the click.
        form.Show()
        Find(form, "User_TextBox").Text = User
        Find(form, "Password_TextBox").Text = password
        Find(form, "Server_TextBox").Text = "localhost"
        CType(Find(form, "Connection_Button"), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub Connect_EnablesBothRuns()
        Using form As OraclePrimeNumberTest = New OraclePrimeNumberTest
            form.Show()
            ' Both run buttons start disabled and are switched on only by a successful connect.
            Assert.False(Find(form, "Local_Button").Enabled)
            Assert.False(Find(form, "Remote_Button").Enabled)

            Connect(form, Password)

            Assert.True(Find(form, "Local_Button").Enabled)
            Assert.True(Find(form, "Remote_Button").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Connect_WrongPassword_ThrowsAndKeepsRunsDisabled()
        Using form As OraclePrimeNumberTest = New OraclePrimeNumberTest
            ' The failure from Connection.Open comes out of PerformClick as the MySqlConnector
            ' exception itself.
            Assert.Throws(Of MySqlException)(Sub() Connect(form, "wrong"))

            Assert.False(Find(form, "Local_Button").Enabled)
            Assert.False(Find(form, "Remote_Button").Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' ローカル実行、リモート実行: ボタンの下に経過時間
    ''' </summary>
    <Theory>
    <InlineData("Local")>
    <InlineData("Remote")>
    Public Sub Run_ShowsElapsedTime(ByVal run As String)
        Using form As OraclePrimeNumberTest = New OraclePrimeNumberTest
            Connect(form, Password)

            ' The theory value picks the control pair, e.g. "Remote" gives Remote_Button and
            ' Remote_Label.
            CType(Find(form, run & "_Button"), Button).PerformClick()

            Dim elapsed As TimeSpan
            ' The label must hold a TimeSpan text such as "00:00:01.2340000".
            Assert.True(TimeSpan.TryParse(Find(form, run & "_Label").Text, elapsed))
        End Using
    End Sub

    <Fact>
    Public Sub Sieve_LeavesPrimesFalseAndCompositesTrue()
        ' A one-element array lets Invoke copy the ByRef sieve back into arguments(0).
        Dim arguments As Object() = {Nothing}
        GetType(OraclePrimeNumberTest).GetMethod("theSieveOfEratosthenes", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, arguments)
        Dim sieve As Boolean() = CType(arguments(0), Boolean())

        ' Indexed by the number itself, so the array reaches 99999999; True marks a composite.
        For Each prime As Integer In {2, 97, 99999989}
            Assert.False(sieve(prime))
        Next
        ' 539 = 7 × 7 × 11 and 99999999 = 9 × 11111111.
        For Each composite As Integer In {4, 539, 99999999}
            Assert.True(sieve(composite))
        Next
    End Sub

    ''' <summary>
    ''' データベース関数 PrimeNumber: 2 から n までの素数の個数
    ''' </summary>
    <Theory>
    <InlineData(539, 99)>
    <InlineData(1, 0)>
    Public Sub PrimeNumber_CountsPrimesUpTo(ByVal n As Integer, ByVal expected As Integer)
        Using cn As MySqlConnection = New MySqlConnection("Server=localhost;User Id=" & User & ";Password=" & Password & ";Database=" & User)
            cn.Open()
            Using command As MySqlCommand = New MySqlCommand("SELECT PrimeNumber(@n) FROM DUAL", cn)
                command.Parameters.AddWithValue("@n", n)
                ' The scalar's numeric type is not fixed, so it is converted before comparing.
                Assert.Equal(expected, Convert.ToInt32(command.ExecuteScalar()))
            End Using
        End Using
    End Sub

End Class
