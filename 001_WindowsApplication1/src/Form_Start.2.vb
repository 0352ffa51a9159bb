Partial Public Class Form_Start
    Inherits System.Windows.Forms.Form

#Region "Designer Components"

#End Region


End Class
