Imports GARTALIN.Windows.Forms

Partial Public Class Picker
    Inherits UserControl

#Disable Warning IDE1006 ' 命名样式
#Enable Warning IDE1006 ' 命名样式
End Class
