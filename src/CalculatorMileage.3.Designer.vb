Partial Class CalculatorMileage
    Inherits System.Windows.Forms.Form

End Class
