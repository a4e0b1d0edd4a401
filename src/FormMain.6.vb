Option Strict Off
Option Explicit On

Imports System.Math

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

End Class
