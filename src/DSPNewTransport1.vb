' Windows Forms form part holding four Double rate fields and a components container.
Partial Public Class DSPNewTransport1
    Inherits System.Windows.Forms.Form

    Private InitBaseRate As Double
    Private InitMileageRate As Double
    Private InitPickupRate As Double
    Private InitDropRate As Double
    Private components As System.ComponentModel.IContainer

End Class
