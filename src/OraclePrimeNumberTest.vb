' A Windows form that times two ways of doing work: a sieve of Eratosthenes run in this process up
' to LimitCount, and one call to the database function PrimeNumber through a SELECT on the Oracle
' server. Each handler shows its elapsed time in its own label. The connect handler must run
' first, because it opens the shared connection cn that the remote handler uses.
Imports Oracle.DataAccess.Client
Imports Oracle.DataAccess.Types

Public Class OraclePrimeNumberTest

    '接続用オブジェクト
    Private cn As OracleConnection = New OracleConnection

    '上限数
    Private Const LimitCount As Integer = 100000000

    ''' <summary>
    ''' 接続ボタンイベント
    ''' </summary>
    Private Sub Connection_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Connection_Button.Click

        ' --> 接続中ならクローズ
        cn.Close()

        ' --> 基本情報 - 任意情報を設定
        cn.ConnectionString = "Data Source=" & Server_TextBox.Text.Trim & _
                              ";User Id=" & User_TextBox.Text.Trim & _
                              ";Password=" & Password_TextBox.Text.Trim & ";"

        ' --> オープン
        cn.Open()

        ' These buttons are enabled only after Open returns without throwing.
        Local_Button.Enabled = True
        Remote_Button.Enabled = True

    End Sub

    ''' <summary>
    ''' ローカルボタンイベント
    ''' </summary>
    Private Sub Local_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Local_Button.Click

        Dim st, ed As DateTime '開始、終了時間
        ' This one-element array is a placeholder, because theSieveOfEratosthenes replaces it
        ' through ByRef.
        Dim sieve(0) As Boolean

        Me.Cursor = Cursors.WaitCursor

        '開始時間設定
        st = DateTime.Now
        theSieveOfEratosthenes(sieve)
        '終了時間設定 
        ed = DateTime.Now

        '実行結果出力
        Local_Label.Text = ed.Subtract(st).ToString

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' エラトステネスのふるい
    ''' </summary>
    ''' <param name="sieve"></param>
    Private Shared Sub theSieveOfEratosthenes(ByRef sieve() As Boolean)

        ' The array holds LimitCount + 1 elements, indices 0 to LimitCount, where True marks a
        ' composite; the loops only reach LimitCount - 1.
        sieve = New Boolean(LimitCount) {}


        Dim number As Integer = 2

        Do

            If sieve(number) = False Then

                ' For example, when number is 3 this marks 6, 9, 12 and so on up to LimitCount -
                ' 1.
                For m As Integer = number * 2 To LimitCount - 1 Step number
                    sieve(m) = True
                Next

            End If

            number += 1

        Loop Until number > LimitCount - 1

    End Sub

    ''' <summary>
    ''' リモートボタンイベント
    ''' </summary>
    Private Sub Remote_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Remote_Button.Click

        Dim st, ed As DateTime '開始、終了時間

        Me.Cursor = Cursors.WaitCursor

        st = DateTime.Now

        'コマンドオブジェクト
        Using command As OracleCommand = New OracleCommand()

            command.CommandText = "SELECT PrimeNumber(539) FROM DUAL"
            command.CommandType = CommandType.Text
            command.Connection = cn

            ' The row is fetched so that the function runs; only elapsed time is shown.
            command.ExecuteScalar()

            command.Dispose()

        End Using

        ' The measured span covers the server round trip and the function's execution.
        ed = DateTime.Now

        '実行結果出力
        Remote_Label.Text = ed.Subtract(st).ToString

        Me.Cursor = Cursors.Default

    End Sub


End Class
