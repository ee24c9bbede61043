' Declares an empty class with no members in this namespace.
Namespace 恒源好用发货单打印软件
Public Class Pinyin

End Class
End Namespace
