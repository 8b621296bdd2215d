Namespace PointOfSale2
Partial Class CheckoutForm
    Inherits System.Windows.Forms.Form

    Public WithEvents ReceiptReport As C1.C1Report.C1Report
    Public WithEvents pos58receipt As C1.C1Report.C1Report
End Class
End Namespace
