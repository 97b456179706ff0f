Namespace Global.welneLor
    Public Class SkSearchModel
    End Class
    Public Class SKSearchController
    End Class
End Namespace
