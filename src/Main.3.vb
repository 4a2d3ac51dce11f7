Option Strict On
Option Explicit On

Partial Public Class Main
    Inherits System.Windows.Forms.Form

End Class
