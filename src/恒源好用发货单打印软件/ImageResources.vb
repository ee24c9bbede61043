Namespace 恒源好用发货单打印软件
''' <summary>
''' The print form's button and background art. The art is not among the project's files: each
''' image is a blank placeholder.
''' </summary>
Public NotInheritable Class ImageResources

    Public Shared Function DesignButtonBackground() As Image
        Return Blank()
    End Function

    Public Shared Function FormBackground() As Image
        Return Blank()
    End Function

    Public Shared Function ButtonBackground() As Image
        Return Blank()
    End Function

    Public Shared Function EditIcon() As Image
        Return Blank()
    End Function

    Public Shared Function PrintIcon() As Image
        Return Blank()
    End Function

    Public Shared Function PreviewIcon() As Image
        Return Blank()
    End Function

    Public Shared Function SaveIcon() As Image
        Return Blank()
    End Function

    Public Shared Function SettingsButtonBackground() As Image
        Return Blank()
    End Function

    Private Shared Function Blank() As Image
        Return New Bitmap(1, 1)
    End Function

End Class
End Namespace
