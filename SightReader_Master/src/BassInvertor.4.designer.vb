Partial Class BassInvertor
    Inherits System.Windows.Forms.Form

End Class
