Module Module1
    ''' <summary>
    ''' Print options shared across forms. Every part prints by default except 印刷オプション_ドラflg.
    ''' </summary>
    Public 印刷オプション_伝票flg As Boolean = True
    Public 印刷オプション_日付flg As Boolean = True
    Public 印刷オプション_合計flg As Boolean = True
    Public 印刷オプション_telflg As Boolean = True
    Public 印刷オプション_住所flg As Boolean = True
    Public 印刷オプション_ドラflg As Boolean = False

    Public hiduke_pflg As Boolean = False
    Public kokyaku_pflg As Boolean = False
    Public print_pflg2 As Boolean = False
    Public add_y, tel1_y, tel2_y, hojyo_y, tenmei_y As Double
    Public add_x, tel1_x, tel2_x, hojyo_x, tenmei_x As Double
    Public add, tel1, tel2, hojyo, tenmei As String
    Public x座標, y座標 As Double
    Public font_name As String
    Public font_size As Integer

    ''' <summary>
    ''' Layout positions shared across forms. all_x and all_y shift everything and start at zero.
    ''' </summary>
    Public all_x As Double = 0 '全体移動
    Public all_y As Double = 0
    Public all_xt As Double = 1 '全体移動
    Public all_yt As Double = 4
    Public x0 As Double = 30
    Public x1 As Double = 48
    Public x2 As Double = 21
    Public x3 As Double = 20.5
    Public x3_pit As Double = 4
    Public x4 As Double = 42
    Public y0 As Double = 50.5
    Public y1 As Double = 8
End Module
