Partial Class fm_Scan
    Inherits System.Windows.Forms.Form

End Class
