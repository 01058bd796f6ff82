' Gives the form a WithEvents field of type Phone.Phone, so the class's methods can handle its
' events with Handles clauses.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Private WithEvents PrimaryPhone As Phone.Phone
End Class
