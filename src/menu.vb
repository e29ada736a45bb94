''' <summary>
''' Main menu form that enforces a trial period on load and then acts as a launcher for the other
''' forms. On load it reads a one-line "date,key" record from steel.txt, creating it with today's
''' date and key 0 on first run. If the key matches the unlock number, it hides the key-entry
''' controls; otherwise it counts days since the stored date, warns after 15 and exits after 20.
''' ok_Click rewrites the same record when the right key is typed, so later loads take the unlocked
''' branch.
''' </summary>
Public Class menu
    Private Sub menu_Load(ByVal sender As System.Object, _
                 ByVal e As System.EventArgs) _
                 Handles MyBase.Load


        Dim steel1_date As DateTime
        Dim steel1_key As String
        Dim stSR As System.IO.StreamReader
        Dim stSR2 As System.IO.StreamWriter
        Dim sbList As System.Text.StringBuilder
        Dim file_name As String

        Dim filenum As Integer
        filenum = FreeFile()
        file_name = "steel.txt"


        If System.IO.File.Exists(file_name) = True Then


            stSR = New System.IO.StreamReader("steel.txt", System.Text.Encoding.Default)

            '大きさの1割くらい増やしておく
            sbList = New System.Text.StringBuilder(CInt(FileLen("steel.txt") * 1.1))
            ' Only the first line is read. The appended line break ends up in the key field, but
            ' Val stops at it, so it does not affect the comparison below.
            sbList.Append(stSR.ReadLine + vbCrLf)

            stSR.Close()

            Dim text2, text3 As String
            ' vbNarrow turns full-width characters into half-width ones, so full-width digits or
            ' commas in the file still split and parse.
            text2 = StrConv(sbList.ToString, vbNarrow)

            Dim words() As String = Split(text2, ",")
            ' The file must hold a comma. The date is parsed with the current culture, the same
            ' culture that wrote it below and in ok_Click.
            steel1_date = DateTime.Parse(words(0))
            steel1_key = words(1)

            'ここで文字列の比較よりvalに置き換え比較
            If Val(steel1_key) = 220402 Then
                Label28.Visible = False
                Label29.Visible = False
                key.Visible = False
                ok.Visible = False
            Else
                Dim date1 As DateTime = DateTime.Today

                ' DateDiff with "d" counts day boundaries crossed; a date stored on the 1st gives
                ' 16 on the 17th, which triggers this warning.
                If DateDiff("d", steel1_date, date1) > 15 Then
                    MessageBox.Show("期限が切れてます、" & _
                        "パスワードを購入してください。" & _
                        "あと数日で起動しなくなります")
                End If
                ' Both checks run in turn, so at 21 days the user sees the warning first and then
                ' this message before exit.
                If DateDiff("d", steel1_date, date1) > 20 Then
                    MessageBox.Show("期限が完全に切れました、" & _
                        "おそれいりますが終了します")
                    Application.Exit()
                End If
            End If
        Else

            ' No file means first run, so the trial starts today with key 0, which never equals
            ' the unlock value.
            Dim str As String
            stSR2 = New System.IO.StreamWriter("steel.txt", False, System.Text.Encoding.Default)
            str = DateTime.Today & "," & "0"
            stSR2.Write(str)
            stSR2.Close()
        End If

        PictureBox1.Image = System.Drawing.Bitmap.FromFile("banar.jpg")

        Button1.Focus()
    End Sub

    ''' <summary>
    ''' Each menu button opens another form through its default instance.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        商品メンテ.Show()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Application.Exit()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        伝票画面.Show()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        請求書印刷.Show()
    End Sub

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        スタンプ.Show()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        伝票プレピュー.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        顧客メンテ.Show()

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Process.Start hands the address to the shell, which opens it in the default browser.
        Process.Start("http://denpachi.example/soft/")

    End Sub

    Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.Click
        伝票削除.Show()

    End Sub

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        ' This is an exact text match, unlike the Val check on load, so spaces or full-width
        ' digits are rejected here.
        If key.Text = "220402" Then

            Dim str As String
            Dim stSR2 As System.IO.StreamWriter
            ' Overwriting the whole file also resets the stored date to today.
            stSR2 = New System.IO.StreamWriter("steel.txt", False, System.Text.Encoding.Default)
            str = DateTime.Today & "," & "220402"
            stSR2.Write(str)
            stSR2.Close()
            Label28.Visible = False
            Label29.Visible = False
            key.Visible = False
            ok.Visible = False

        Else
            ' A wrong key only clears the box and shows no message.
            key.Text = ""


        End If
    End Sub
End Class
