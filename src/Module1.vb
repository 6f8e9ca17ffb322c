''' <summary>
''' 全画面で共有する変数と、プログラムの開始（Sub Main）。
''' </summary>
Public Module Module1

    '== データ（データファイルの並びは PROJECT の表どおり）
    Public D(38) As Double
    Public C(33) As Double
    Public U(39) As Double
    Public T(51) As Double
    ''' <summary>
    ''' X and Y are indexed (tier, point); Form6 fills tiers 1 to 5 and points 0 to 11 and saves
    ''' tiers 1 to 8, so its save never writes row 0.
    ''' </summary>
    Public X(8, 11) As Double
    Public Y(8, 11) As Double
    ''' <summary>
    ''' Row 0 is each tier's well count and row 1 its header-pipe length, for tiers 0 to 7.
    ''' </summary>
    Public W(1, 7) As Double
    Public L(1, 39) As Double
    Public SX(1, 39) As Double
    ''' <summary>
    ''' KS(0)–KS(9) sit at records 991–1000; in Form11, KS(8) chooses between per-tier k and one
    ''' common k.
    ''' </summary>
    Public KS(9) As Double
    Public KEISU(11) As Double

    '== ループ変数
    Public I As Integer
    Public J As Integer
    Public I1 As Integer
    Public J1 As Integer

    '== データファイル
    Public filenum As Integer
    Public savefile As String

    '== 文字列
    Public TITLE As String
    Public PONP As String
    Public TBNO As String
    Public ANS1 As String
    Public ANS2 As String
    Public ANS3 As String
    Public ANS4 As String
    Public ANS5 As String
    Public ANS13 As String
    Public DAT1 As String

    '== メッセージボックスの応答
    Public Msg As MsgBoxResult
    Public Msg1 As MsgBoxResult
    Public Msg2 As MsgBoxResult

    '== 画面のフラグ（999：新規データ）
    Public NEWF As Integer
    ''' <summary>
    ''' Main sets NEWF = 999 for a file it has just created; Form11 and Form13 then read nothing.
    ''' </summary>
    Public NEW2 As Integer
    Public NEW3 As Integer
    Public NEW6 As Integer
    Public frm10 As Boolean

    '== 選択項目
    Public MODEL As Integer
    Public IDO As Integer
    Public FUTO As Integer
    Public SOKO As Integer
    Public EIKYO As Integer
    Public TEKIYOU As Integer
    Public TOUSUI As Integer
    Public KANZAN As Double
    Public NAISUI As Double
    Public LL As Double
    Public GKAN As Double
    Public RAMDA1 As Double
    Public RAMDA2 As Double

    '== 図の縮尺（GSCALE：ズーム、自動＝1）
    Public GSCALE As Double = 1
    Public SSCALE As Double
    Public XSCALE As Double
    Public YSCALE As Double
    Public XSSCALE As Double
    Public YSSCALE As Double
    Public XMAX As Double
    Public YMAX As Double
    Public XMAX2 As Double
    Public YMAX2 As Double

    '== 図の座標（ピクセル）
    Public X1, X2, X3, X4, X5, X6 As Single
    Public Y1, Y2, Y3, Y4, Y5, Y6 As Single
    Public LINE1 As Integer

    '== 計算の作業変数
    Public A As Double
    Public GX As Double
    Public GY As Double
    Public D1 As Double
    Public C1 As Double
    Public SUII As Double
    Public H0 As Double
    Public Q As Double
    Public Q11 As Double
    Public Q33 As Double
    Public U1 As Double
    Public L11 As Double
    Public L22 As Double
    Public FORU As Double

    ''' <summary>
    ''' 第1引数のデータファイル（省略時はカレントフォルダの WELLPOINT6.dat）で入出力選択画面を開く。
    ''' 無いファイルはレコード1000まで作り、新規データ（NEWF = 999）とする。
    ''' </summary>
    Public Sub Main(ByVal args() As String)
        If args.Length > 0 Then
            savefile = args(0)
        Else
            savefile = "WELLPOINT6.dat"
        End If
        ' Writing KS(9) at record 1000 makes a new file long enough for every record number the
        ' screens read.
        If Not System.IO.File.Exists(savefile) Then
            filenum = FreeFile()
            FileOpen(filenum, savefile, OpenMode.Random)
            FilePut(filenum, KS(9), 1000)
            FileClose(filenum)
            NEWF = 999
        End If
        Application.Run(New Form1)
    End Sub

End Module
