''' <summary>
''' Runs the main menu: on load it enforces a trial period stored in a small text file, and its
''' buttons open the other forms. The file holds one line, a date and a key separated by a comma.
''' Load creates it on first run, and ok_Click rewrites it when the correct key is typed. Once the
''' stored key matches, Load skips the date check and hides the key entry controls.
''' </summary>
Public Class menu

    Private Sub menu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim filename As String
        Dim i1 As Integer = FreeFile()
        filename = "steel.txt"

        ' The path is relative, so the file is looked up in the process's current working
        ' directory.
        If System.IO.File.Exists(filename) Then
            Dim sr As New System.IO.StreamReader("steel.txt", System.Text.Encoding.Default)
            Dim file1 As New System.Text.StringBuilder(CInt(FileLen("steel.txt") * 1.1))
            Dim Str1 As String
            ' Only the first line is read. The appended line break ends up on the key field, where
            ' Val stops, so "0" followed by a break still gives 0.
            file1.Append(sr.ReadLine() & vbCrLf)
            sr.Close()
            ' Turns full-width characters into half-width ones so that full-width digits or commas
            ' still parse.
            Str1 = StrConv(file1.ToString, vbNarrow)
            Dim items1() As String = Split(Str1, ",", , vbBinaryCompare)
            Dim b1 As Date = Date.Parse(items1(0))
            Dim s As String = items1(1)
            Dim v1 As Double = Val(s)
            If v1 <> 220408 Then
                Dim today = Date.Today()
                ' Counts days from the stored date: after 16 days only the warning shows, and
                ' after 21 both messages show and the application exits.
                If DateDiff("d", b1, today) > 15 Then MessageBox.Show("期限が切れてます、パスワードを購入してください。あと数日で起動しなくなります")
                If DateDiff("d", b1, today) > 20 Then
                    MessageBox.Show("期限が完全に切れました、おそれいりますが終了します")
                    Application.Exit()
                End If
            Else
                '--なんにもしない、キー入力をけす
                Me.Label28.Visible = False
                Me.Label29.Visible = False
                Me.key.Visible = False
                Me.ok.Visible = False

            End If


        Else
            ' On first run it stamps today's date with a key field that cannot match, so the trial
            ' counts from this day.
            Dim sw As New System.IO.StreamWriter("steel.txt", False, System.Text.Encoding.Default)
            Dim filecon As String
            filecon = Date.Today() & ",0"
            sw.Write(filecon)
            sw.Close()

        End If

        PictureBox1.Image = Image.FromFile("banar.jpg")
        Button1.Focus()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        WindowsApplication1.商品メンテ.Show()

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Application.Exit()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        WindowsApplication1.伝票画面.Show()

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        WindowsApplication1.請求書印刷.Show()

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        WindowsApplication1.スタンプ.Show()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        WindowsApplication1.伝票プレピュー.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        WindowsApplication1.顧客メンテ.Show()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://soft.example/soft/")
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        WindowsApplication1.伝票削除.Show()
    End Sub

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        Dim stext As String
        ' Must equal the value Load checks. On a match the file is rewritten with the key so later
        ' loads skip the trial check; otherwise the box is cleared for another try.
        If key.Text = "220408" Then
            Dim sw As New System.IO.StreamWriter("steel.txt", False, System.Text.Encoding.Default)
            stext = Date.Today() & ",220408"
            sw.Write(stext)
            sw.Close()
            Me.Label28.Visible = False
            Me.Label29.Visible = False
            Me.key.Visible = False
            Me.ok.Visible = False
        Else
            key.Text = ""
        End If
    End Sub
End Class
