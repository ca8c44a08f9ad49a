Partial Class main_frm
    Inherits System.Windows.Forms.Form

End Class
