''' <summary>
''' Holds one public constant, the window title text used by the monitor.
''' </summary>
Module CXModel

    '****************************************************************************
    '　Window Title
    '****************************************************************************
    Public Const STR_TITLE As String = "K65ステータスモニター"

End Module
