Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Vars Form1"

#End Region

#Region " Form Designer"

#End Region

End Class
