''' <summary>
''' Values that frmTitle sets for a game and that frmMain and frmResult read, and the wait that
''' the game takes between moves.
''' </summary>
Module mdlProperty

    '-------------------------------------------------------------------
    ' 変数定義
    '-------------------------------------------------------------------
    Public Enum Level
        Child
        Standard
        Expert
        God
    End Enum

    Public Mode As String '"ONE" か "TWO"
    Public Player_Name(1) As String 'プレイヤーの名前
    Public TwoPlayer_Com As Boolean '二人目がコンピュータかどうか
    Public ComLevel As Level 'コンピュータの強さ
    Public Card_List As New ArrayList() 'カードの画像パス（一枚の画像につき二つ）
    Public Card_Color As Color 'カードの裏の色
    Public Sleeping As Boolean '待ち時間中かどうか

    '-------------------------------------------------------------------
    ' 名称 : 待ち時間処理
    ' 機能 : 画面の描画とイベント処理を続けながら、指定されたミリ秒だけ待つ
    ' 備考 : 待っている間は Sleeping が True になる
    '-------------------------------------------------------------------
    Public Sub sWaitTime(ByVal Time As Integer)

        Dim Watch As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()

        Sleeping = True
        Do While Watch.ElapsedMilliseconds < Time
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Sleeping = False

    End Sub

End Module
