Imports System.Drawing.Printing
Imports System.IO
Imports System.Text

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each test runs in a fresh working directory holding a blank banar.jpg and the data below, starts the menu
' there (the first start, inside the trial) and opens its screen from it; Module1's values are restored.
Public Class Tests
    Implements IDisposable

    ''' <summary>
    ''' Each property returns the open default instance of a form or creates a new one, so a screen
    ''' reopened after Close loads afresh.
    ''' </summary>
    Private ReadOnly 画面 As WindowsApplication1.My.MyProject.MyForms = WindowsApplication1.My.MyProject.Forms
    ''' <summary>
    ''' Field initializers run before the constructor body, so this captures Module1's public fields
    ''' before any screen changes them.
    ''' </summary>
    Private ReadOnly 初期値 As Dictionary(Of Reflection.FieldInfo, Object) = GetType(Module1).GetFields().ToDictionary(Function(f) f, Function(f) f.GetValue(Nothing))
    ''' <summary>
    ''' There are five slips on six lines: slip 2 has two lines, and K1 owns slips 1, 2, 4 and 5.
    ''' </summary>
    Private ReadOnly 伝票() As String = {"1,2026/11/30,K1,A01,りんご,1,120", "2,2026/12/01,K1,A01,りんご,2,120", "2,2026/12/01,K1,B02,みかん,1,80",
                                        "3,2026/12/05,K2,A01,りんご,1,120", "4,2026/12/10,K1,B02,みかん,3,80", "5,2026/12/11,K1,A01,りんご,1,120"}

    Public Sub New()
        ' A new random directory becomes the working directory, so the relative file names the
        ' screens use all resolve inside it.
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        ' A 1×1 JPEG is enough for the check that the menu's PictureBox1 holds an image.
        Call New Drawing.Bitmap(1, 1).Save("banar.jpg", Drawing.Imaging.ImageFormat.Jpeg)
        ' The data is written with Encoding.Default, the same encoding 読込 and 保存 use, so the
        ' Japanese text reads back unchanged.
        File.WriteAllLines("shohin.txt", {"A01,りんご,120", "B02,みかん,80"}, Encoding.Default)
        File.WriteAllLines("kokyaku.txt", {"K1,山田", "K2,佐藤"}, Encoding.Default)
        File.WriteAllLines("denpyo.txt", 伝票, Encoding.Default)
        画面.menu.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The list is copied first because closing forms changes Application.OpenForms while it is
        ' being walked.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        ' Puts back every captured field, so layout or stamp changes made by one test do not reach
        ' the next.
        For Each field In 初期値
            field.Key.SetValue(Nothing, field.Value)
        Next
        Application.DoEvents() ' takes the quit message that Application.Exit leaves for the next message loop
    End Sub

    ' Runs action and closes the forms it opens; returns how many of them were modal (the message boxes).
    Private Function 閉じる(ByVal action As Action) As Integer
        ' open records the forms that exist before action runs; the timer closes only forms
        ' outside that set.
        Dim open = Application.OpenForms.Cast(Of Form).ToList(), count = 0, timer As New Timer With {.Interval = 50}
        ' The timer's Tick still arrives while a modal form runs its own message loop, so the form
        ' gets closed and action can return.
        AddHandler timer.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).Except(open).ToList()
                                       If f.Modal Then count += 1
                                       f.Close()
                                   Next
                               End Sub
        timer.Start()
        action()
        timer.Stop()
        Return count
    End Function

    ' Clicks a button that prints doc; returns the pages printed.
    Private Function 印刷(ByVal doc As PrintDocument, ByVal button As Button) As Integer
        ' This controller renders pages into memory, and its page list gives the count.
        Dim controller As New PreviewPrintController
        doc.PrintController = controller
        閉じる(AddressOf button.PerformClick)
        ' The result is zero when the click did not print, as when the invoice finds no slips.
        Return controller.GetPreviewPageInfo().Length
    End Function

    Private Function 行(ByVal filename As String) As String()
        Return File.ReadAllLines(filename, Encoding.Default)
    End Function

    <Fact>
    Public Sub 初回起動で試用開始を記録する()
        ' Date.Today & ",0" formats the date in the current culture, matching the single line the
        ' first start writes.
        Assert.Equal({Date.Today & ",0"}, 行("steel.txt"))
        Assert.True(画面.menu.key.Visible)
        Assert.NotNull(画面.menu.PictureBox1.Image)
    End Sub

    <Fact>
    Public Sub 試用期限を過ぎると警告し終了する()
        ' Sixteen days past the recorded start gives one modal form and a visible menu; twenty-one
        ' gives two modal forms and a hidden menu.
        For Each days In {16, 21}
            画面.menu.Close()
            ' The menu was just closed, so the next access to 画面.menu creates a new one that reads
            ' this backdated file.
            File.WriteAllText("steel.txt", Date.Today.AddDays(-days) & ",0", Encoding.Default)
            Dim m = 画面.menu
            Assert.Equal(If(days = 16, 1, 2), 閉じる(AddressOf m.Show))
            Assert.Equal(days = 16, m.Visible)
        Next
    End Sub

    <Fact>
    Public Sub 違うキーは消すだけ()
        画面.menu.key.Text = "123"
        画面.menu.ok.PerformClick()
        Assert.Equal("", 画面.menu.key.Text)
        ' A wrong key only clears the box; steel.txt still holds the first-start line.
        Assert.Equal({Date.Today & ",0"}, 行("steel.txt"))
    End Sub

    <Fact>
    Public Sub 終了でメニューを閉じる()
        Dim m = 画面.menu
        m.Button8.PerformClick()
        Assert.False(m.Visible)
    End Sub

    <Fact>
    Public Sub 商品メンテで登録する()
        画面.menu.Button2.PerformClick()
        画面.商品メンテ.DataGridView1.Rows.Add("C03", "ぶどう", "300")
        画面.商品メンテ.Button1.PerformClick()
        画面.商品メンテ.Close()
        画面.menu.Button2.PerformClick()
        ' The reopened form reads the file again, so C03 appears in row 2 only if 保存 wrote it.
        Assert.Equal("ぶどう", 画面.商品メンテ.DataGridView1(1, 2).Value)
        Assert.Equal({"A01,りんご,120", "B02,みかん,80", "C03,ぶどう,300"}, 行("shohin.txt"))
    End Sub

    <Fact>
    Public Sub 顧客メンテで登録しコードのない行は省く()
        画面.menu.Button3.PerformClick()
        画面.顧客メンテ.DataGridView1.Rows.RemoveAt(0)
        画面.顧客メンテ.DataGridView1.Rows.Add("", "名無し")
        画面.顧客メンテ.DataGridView1.Rows.Add("K3", "鈴木")
        画面.顧客メンテ.Button1.PerformClick()
        画面.顧客メンテ.Close()
        画面.menu.Button3.PerformClick()
        Assert.Equal("鈴木", 画面.顧客メンテ.DataGridView1(1, 1).Value)
        ' Row 0 (K1) was removed and 保存 skipped the codeless row, leaving K2 and then K3; 鈴木 is
        ' therefore at row 1 after reopening.
        Assert.Equal({"K2,佐藤", "K3,鈴木"}, 行("kokyaku.txt"))
    End Sub

    <Fact>
    Public Sub 伝票を入力し印刷して登録する()
        画面.menu.Button1.PerformClick()
        Dim s = 画面.伝票画面
        ' The highest slip number in the data is 5, so the next one shown is 6.
        Assert.Equal("6", s.Label1.Text)
        s.ComboBox1.SelectedValue = "K2"
        s.DateTimePicker1.Value = #12/15/2026#
        For i = 0 To 1
            s.DataGridView1(0, i).Value = {"A01", "B02"}(i)
            s.DataGridView1(2, i).Value = "2"
        Next
        ' A01 gives 2 × 120 = 240 and B02 gives 2 × 80 = 160, so the 合計 is 400.
        Assert.Equal("400", s.Label2.Text)
        ' The six-row slip prints on a single page.
        Assert.Equal(1, 印刷(s.PrintDocument1, s.Button2))
        s.Button1.PerformClick()
        ' The new lines follow the original six, numbered 6 and dated by the picker in yyyy/MM/dd
        ' form.
        Assert.Equal(伝票.Concat({"6,2026/12/15,K2,A01,りんご,2,120", "6,2026/12/15,K2,B02,みかん,2,80"}), 行("denpyo.txt"))
        ' 次の伝票 reads the file again, whose highest number is now 6.
        Assert.Equal("7", s.Label1.Text)
    End Sub

    <Fact>
    Public Sub 顧客がなければ伝票を登録しない()
        ' With no kokyaku.txt the combo box has no SelectedValue. A line with a code still gives
        ' one message box and leaves denpyo.txt untouched.
        File.Delete("kokyaku.txt")
        画面.menu.Button1.PerformClick()
        画面.伝票画面.DataGridView1(0, 0).Value = "A01"
        Assert.Equal(1, 閉じる(AddressOf 画面.伝票画面.Button1.PerformClick))
        Assert.Equal(伝票, 行("denpyo.txt"))
    End Sub

    <Fact>
    Public Sub 伝票を削除する()
        画面.menu.Button7.PerformClick()
        ' "2" removes both of its lines. "9" matches nothing, shows its message and leaves the
        ' file as the first pass left it.
        For Each no In {"2", "9"}
            画面.伝票削除.TextBox1.Text = no
            Assert.Equal(1, 閉じる(AddressOf 画面.伝票削除.Button1.PerformClick))
            Assert.Equal(伝票.Where(Function(l) Not l.StartsWith("2,")), 行("denpyo.txt"))
        Next
    End Sub

    <Fact>
    Public Sub 期間内の伝票で請求書を印刷する()
        画面.menu.Button4.PerformClick()
        Dim s = 画面.請求書印刷
        s.ComboBox1.SelectedValue = "K1"
        s.DateTimePicker1.Value = #12/1/2026#
        ' The 11 PM time is dropped by the yyyy/MM/dd format, so 2026/12/10 still falls inside the
        ' string range.
        s.DateTimePicker2.Value = #12/10/2026 11:00:00 PM#
        Assert.Equal(1, 印刷(s.PrintDocument1, s.Button1))
        ' Slip 1 (11/30) and slip 5 (12/11) fall outside the range. Slip 2 totals 2 × 120 + 1 × 80
        ' = 320 and slip 4 totals 3 × 80 = 240.
        Assert.Equal({"2026/12/01,2,320", "2026/12/10,4,240"}, s.明細.Rows.Cast(Of DataRow).Select(Function(r) String.Join(",", r.ItemArray)))
        s.DateTimePicker1.Value = #12/2/2026#
        s.DateTimePicker2.Value = #12/9/2026#
        ' No K1 slip falls between 12/02 and 12/09, so a message box shows instead of Print and no
        ' pages exist.
        Assert.Equal(0, 印刷(s.PrintDocument1, s.Button1))
    End Sub

    <Fact>
    Public Sub 印字合わせを反映する()
        ' This is set before the preview form is created, so the form captures this controller and
        ' its Button2 prints here.
        Dim controller As New PreviewPrintController
        画面.伝票画面.PrintDocument1.PrintController = controller
        画面.menu.Button5.PerformClick()
        Dim p = 画面.伝票プレピュー
        ' Row 2 is all_x.
        p.DataGridView1(1, 2).Value = "5"
        p.CheckedListBox1.SetItemChecked(1, False)
        p.Button1.PerformClick()
        Assert.Equal(5.0, all_x)
        Assert.False(印刷オプション_日付flg)
        p.Button2.PerformClick()
        ' Button2 restored the captured controller before Print, so the page is recorded here.
        Assert.Single(controller.GetPreviewPageInfo())
        p.DataGridView1(1, 2).Value = "7"
        ' Row 11 is y1. Its bad value stops Button1 before any write, so the 7 in row 2 is not
        ' applied.
        p.DataGridView1(1, 11).Value = "abc"
        Assert.Equal(1, 閉じる(AddressOf p.Button1.PerformClick))
        Assert.Equal(5.0, all_x)
    End Sub

    <Fact>
    Public Sub スタンプを作成する()
        画面.menu.Button6.PerformClick()
        Dim s = 画面.スタンプ
        s.DataGridView1(0, 0).Value = "山田商店"
        s.DataGridView1(1, 0).Value = "10"
        ' Row 2, column 2 is tel1_y, converted from the text 20.5.
        s.DataGridView1(2, 2).Value = "20.5"
        s.Button1.PerformClick()
        Assert.Equal("山田商店", tenmei)
        Assert.Equal(10.0, tenmei_x)
        Assert.Equal(20.5, tel1_y)
        s.DataGridView1(0, 0).Value = "別"
        s.DataGridView1(1, 4).Value = "x"
        Assert.Equal(1, 閉じる(AddressOf s.Button1.PerformClick))
        ' The non-numeric X in row 4 stopped the save, so the new 店名 "別" was not kept.
        Assert.Equal("山田商店", tenmei)
    End Sub

End Class
