Partial Class Setup
  Inherits System.Windows.Forms.Form

End Class
