Imports System.Data.OleDb
Imports SolvaRex
Namespace PointOfSale2
Partial Class CheckoutForm
    Inherits System.Windows.Forms.Form

End Class
End Namespace
