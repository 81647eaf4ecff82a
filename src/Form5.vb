' Placeholder until issue 3 (Form5) lands.
Public Class Form5
    Inherits System.Windows.Forms.Form
End Class
