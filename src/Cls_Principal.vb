Partial Public Class Cls_Principal
End Class
