Option Compare Text
Imports System.Runtime.InteropServices

''' <summary>
''' Both functions load a file into mp3infp and then query it, so the type and tag calls always
''' describe the most recently loaded file.
''' </summary>
Module TagRW

    'プレイリストのタグ読み込み
    'mp3infp.dll v0.13 を利用
    'mp3infp.txt参照

    Public Declare Function mp3infp_Load Lib "mp3infp.dll" (ByVal hWnd As Integer, ByVal szFileName As String) As Integer

    Public Declare Function mp3infp_GetType Lib "mp3infp.dll" () As Integer

    ''' <summary>
    ''' buf is ByRef and marshalled as an ANSI string pointer (Mono cannot marshal an ANSI BSTR), so
    ''' the library stores a new string there and the value comes back in the caller's string.
    ''' </summary>
    Public Declare Function mp3infp_GetValue Lib "mp3infp.dll" (ByVal szValueName As String, <MarshalAs(UnmanagedType.LPStr)> ByRef buf As String) As Boolean

    Public Declare Function mp3infp_mp3_GetTagType Lib "mp3infp.dll" Alias "mp3infp_mp3_GetTagType" () As Integer

    Public Const MP3INFP_FILE_UNKNOWN As Integer = 0
    Public Const MP3INFP_FILE_MP3 As Integer = 1
    Public Const MP3INFP_FILE_WAV As Integer = 2
    Public Const MP3INFP_FILE_AVI As Integer = 3
    Public Const MP3INFP_FILE_VQF As Integer = 4
    Public Const MP3INFP_FILE_WMA As Integer = 5
    Public Const MP3INFP_FILE_OGG As Integer = 7
    Public Const MP3INFP_FILE_APE As Integer = 8

    ''' <summary>
    ''' These are bit flags combined in the GetTagType result and tested with And.
    ''' </summary>
    Public Const MP3INFP_HAS_MP3_ID3V1 As Short = 1
    Public Const MP3INFP_HAS_MP3_ID3V2 As Short = 2
    Public Const MP3INFP_HAS_MP3_RIFFSIF As Short = 4
    Public Const MP3INFP_HAS_MP3_ID3V1_0 As Short = 8
    Public Const MP3INFP_HAS_MP3_ID3V1_1 As Short = 16
    Public Const MP3INFP_HAS_MP3_ID3V2_2 As Short = 32
    Public Const MP3INFP_HAS_MP3_ID3V2_3 As Short = 64
    Public Const MP3INFP_HAS_MP3_ID3V2_4 As Short = 128
    Public Const MP3INFP_HAS_MP3_APEV1 As Short = 256
    Public Const MP3INFP_HAS_MP3_APEV2 As Short = 512


    Public Function getTagTitle(ByVal FN As String) As String
        'FN = ファイル名(フルパス)
        'ファイル名が dpnxプレイリスト再生時にフルパスで読み込めない可能性
        '参照と変数に別々に入れかえてみたところうまくいった。理由不明。

        Dim result As Short
        Dim FT As Integer
        Dim Tag As Integer
        Dim Value As String = ""
        '結果を保存する為の変数
        Dim KEY As String
        ' GetType and GetValue below read from this load. A failed load (not 0) leaves the
        ' previous file loaded, so nothing is read.
        result = mp3infp_Load(0, FN)
        If result <> 0 Then Return ""
        'FN = プレイリストのファイル名（フルパス）

        FT = mp3infp_GetType()
        'ファイルタイプを取得する。
        If FT = MP3INFP_FILE_UNKNOWN Then
            Return ""
            '認識しないファイルタイプ。何もせず終了。
        ElseIf FT = MP3INFP_FILE_MP3 Then
            'mp3のタグを取得する
            Tag = mp3infp_mp3_GetTagType()
            '取得できたタグの種類を得る。
            If (Tag And MP3INFP_HAS_MP3_ID3V2) Then
                '取得できたタグの種類に ID3v2 があれば、
                KEY = "INAM_v2"
                '取得したいデータの名前を指定する。
                mp3infp_GetValue(KEY, Value)
                '指定したバリューを取得する。文字列でもバイナリでも良い。
            ElseIf (Tag And MP3INFP_HAS_MP3_ID3V1) Then
                '取得できたタグの種類に ID3v1 があれば、
                KEY = "INAM_v1"
                '取得したいデータの名前を指定する。
                mp3infp_GetValue(KEY, Value)
                '指定したバリューを取得する。文字列でもバイナリでも良い。
            Else
                'タグが得られなかった場合は、何もせず終了。
                Return ""
            End If
        Else
            'MP3以外のファイルは、各フォーマットに共通するキーを指定して、バリューを取得する。
            KEY = "INAM"
            '取得したいデータの名前を指定する。
            mp3infp_GetValue(KEY, Value)
            '指定したバリューを取得する。文字列でもバイナリでも良い。
        End If

        ' In VB, Nothing compares equal to "", so this never returns Nothing.
        If Value <> "" Then
            Return Value
        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Same steps as getTagTitle with the IART keys. Keep both functions in step.
    ''' </summary>
    Public Function getTagArtist(ByVal FN As String) As String
        'FN = ファイル名(フルパス)
        'ファイル名が dpnxプレイリスト再生時にフルパスで読み込めない可能性
        '参照と変数に別々に入れかえてみたところうまくいった。理由不明。

        Dim result As Short
        Dim FT As Integer
        Dim Tag As Integer
        Dim Value As String = ""
        '結果を保存する為の変数
        Dim KEY As String
        result = mp3infp_Load(0, FN)
        If result <> 0 Then Return ""
        'FN = プレイリストのファイル名（フルパス）

        FT = mp3infp_GetType()
        'ファイルタイプを取得する。
        If FT = MP3INFP_FILE_UNKNOWN Then
            Return ""
            '認識しないファイルタイプ。何もせず終了。
        ElseIf FT = MP3INFP_FILE_MP3 Then
            'mp3のタグを取得する
            Tag = mp3infp_mp3_GetTagType()
            '取得できたタグの種類を得る。
            If (Tag And MP3INFP_HAS_MP3_ID3V2) Then
                '取得できたタグの種類に ID3v2 があれば、
                KEY = "IART_v2"
                '取得したいデータの名前を指定する。
                mp3infp_GetValue(KEY, Value)
                '指定したバリューを取得する。文字列でもバイナリでも良い。
            ElseIf (Tag And MP3INFP_HAS_MP3_ID3V1) Then
                '取得できたタグの種類に ID3v1 があれば、
                KEY = "IART_v1"
                '取得したいデータの名前を指定する。
                mp3infp_GetValue(KEY, Value)
                '指定したバリューを取得する。文字列でもバイナリでも良い。
            Else
                'タグが得られなかった場合は、何もせず終了。
                Return ""
            End If
        Else
            'MP3以外のファイルは、各フォーマットに共通するキーを指定して、バリューを取得する。
            KEY = "IART"
            '取得したいデータの名前を指定する。
            mp3infp_GetValue(KEY, Value)
            '指定したバリューを取得する。文字列でもバイナリでも良い。
        End If

        If Value <> "" Then
            Return Value
        Else
            Return ""
        End If

    End Function

End Module
