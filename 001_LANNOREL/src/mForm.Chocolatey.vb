Partial Public Class mForm
  Inherits Form

End Class
