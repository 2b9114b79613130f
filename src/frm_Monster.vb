Partial Public Class frm_Monster
    Inherits System.Windows.Forms.Form

End Class
