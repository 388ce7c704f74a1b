Partial Class Puesto_Control
    Inherits System.Windows.Forms.Form

End Class
