Imports System.Configuration
Namespace 恒源好用发货单打印软件
''' <summary>
''' The program's settings, from the appSettings of App.config.
''' </summary>
Public NotInheritable Class AppConfig

    Public Shared ReadOnly Property DatabaseType() As String
        Get
            Return ConfigurationManager.AppSettings("DatabaseType")
        End Get
    End Property

    Public Shared ReadOnly Property DatabasePath() As String
        Get
            Return ConfigurationManager.AppSettings("DatabasePath")
        End Get
    End Property

    Public Shared ReadOnly Property DatabasePassword() As String
        Get
            Return ConfigurationManager.AppSettings("DatabasePassword")
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionPart1() As String
        Get
            Return ConfigurationManager.AppSettings("ConnectionPart1")
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionPart2() As String
        Get
            Return ConfigurationManager.AppSettings("ConnectionPart2")
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionPart3() As String
        Get
            Return ConfigurationManager.AppSettings("ConnectionPart3")
        End Get
    End Property

    Public Shared ReadOnly Property AppDirectory() As String
        Get
            Return AppDomain.CurrentDomain.BaseDirectory
        End Get
    End Property

    ''' <summary>
    ''' Writes a caught failure to standard error; the callers go on.
    ''' </summary>
    Public Shared Sub HandleException(ByVal ex As Exception)
        Console.Error.WriteLine(ex.ToString())
    End Sub

End Class
End Namespace
