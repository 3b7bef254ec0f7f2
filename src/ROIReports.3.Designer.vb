Partial Class ROIReports
    Inherits System.Windows.Forms.Form

End Class
