''' <summary>
''' Holds state that several forms share: the icon, the Keyence-screen-open flag and the monitoring
''' mode.
''' </summary>
Module ModGlobal
    Public G_MyIcon As Icon                          'プログラムのアイコン（FrmMain のロード時に設定）
    Public G_IF_FrmKeyenceSndCmd As Boolean = False  'キーエンスコマンド送信画面が開いている
    Public G_SyncMode As Integer = 0                 '揚水井戸遠隔監視のモード（0～2）
End Module
