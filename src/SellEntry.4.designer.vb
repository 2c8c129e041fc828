Partial Class SellEntry
    Inherits System.Windows.Forms.Form

End Class
