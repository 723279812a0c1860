Imports System.Xml.XPath

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナ で生成されたコード "


#End Region

End Class
