''' <summary>
''' State shared by every chart window.
''' </summary>
Module Module1

    ''' <summary>
    ''' Set from Option > Show tooltip; the GetToolTipText handlers give text only while it is True.
    ''' </summary>
    Public showToolTip As Boolean

End Module
