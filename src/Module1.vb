''' <summary>
''' Holds program-wide print settings as public module fields that any form can read or change: a
''' font, base coordinates and spacing values, and Boolean switches that choose which parts get
''' printed.
''' </summary>
Module Module1

    Public x座標, y座標 As Double
    Public font_name As String = "ＭＳ ゴシック"
    Public font_size As Integer = 10
    Public all_x As Double = 0.0, all_y As Double = 0.0, all_xt As Double = 1.0, all_yt As Double = 4.0
    Public x0 As Double = 30.0, x1 As Double = 48.0, x2 As Double = 21.0
    Public x3 As Double = 20.5, x3_pit As Double = 4.0, x4 As Double = 42.0
    Public y0 As Double = 50.5, y1 As Double = 8.0

    Public hiduke_pflg As Boolean = False, kokyaku_pflg As Boolean = False
    Public print_pflg2 As Boolean = False
    Public 印刷オプション_伝票flg As Boolean = True
    Public 印刷オプション_日付flg As Boolean = True
    Public 印刷オプション_合計flg As Boolean = True
    Public 印刷オプション_telflg As Boolean = True
    Public 印刷オプション_住所flg As Boolean = True
    Public 印刷オプション_ドラflg As Boolean = False
    ''' <summary>
    ''' Each item has its y position here, its x position on the next line and its text on the line
    ''' after, matched by name.
    ''' </summary>
    Public add_y, tel1_y, tel2_y, hojyo_y, tenmei_y As Double
    Public add_x, tel1_x, tel2_x, hojyo_x, tenmei_x As Double
    Public add, tel1, tel2, hojyo, tenmei As String

End Module
