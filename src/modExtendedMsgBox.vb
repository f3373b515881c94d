Module modExtendedMsgBox

    Private Const WH_CBT As Integer = 5
    Private Const HCBT_ACTIVATE As Integer = 5
    Private Const STM_SETICON As Integer = &H170
    Private Const MODAL_WINDOW_CLASSNAME As String = "#32770"
    Private Const SS_ICON As Integer = &H3


    ' Specifies that the window is a child window. A child window cannot have a menu bar. This style cannot be
    ' used with the WS_POPUP style.
    Private Const WS_VISIBLE As Integer = &H10000000
    Private Const WS_CHILD As Integer = &H40000000

    Private Const SWP_NOSIZE As Integer = &H1
    Private Const SWP_NOZORDER As Integer = &H4


    Private Const STM_SETIMAGE As Integer = 370
    Private Const IMAGE_CURSOR As Integer = 2


    Private pHook As Integer, pAniIcon As String = "", phIcon As Integer

    Public Structure ANICURSOR
        Dim m_hCursor As Integer '//Handle to Cursor object
        Dim m_hWnd As Integer   '// handle to parent window
    End Structure


    Sub AniCreate(ByRef m_AniStuff As ANICURSOR, ByRef sAniName As String, ByRef hwndParent As Integer, ByRef x As Integer, ByRef y As Integer)


    End Sub

    Sub AniDestroy(ByRef m_AniStuff As ANICURSOR)

    End Sub

    '// Extended message boxes
    Sub UserMessage(ByRef str As String)

    End Sub

    Sub DataSaved()

    End Sub

    Sub ErrorMessage(ByRef str1 As String, ByRef str2 As String, ByRef str3 As String, ByRef Num As Double)

    End Sub

End Module
