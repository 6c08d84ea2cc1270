Partial Public Class ewmenu
    Inherits UserControl
End Class
