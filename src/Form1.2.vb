Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region " Windows Control code "

#End Region

End Class
