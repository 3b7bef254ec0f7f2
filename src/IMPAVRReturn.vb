' Designer-generated half of a Windows form with two date pickers, one for an AVR date and one for
' an auction date, each with labels and save and clear buttons, plus update and cancel buttons. It
' also holds OleDb data components: a connection, an adapter, a select command and a DS_AVR_Info
' dataset. The constructor runs InitializeComponent, and Dispose releases the designer's component
' container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class IMPAVRReturn
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' components can be Nothing, so the check avoids a NullReferenceException when there
            ' is nothing to release.
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        ' Runs whether disposing is true or false, so the base form always releases its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblInvoiceNumber As Label
    Friend WithEvents lblInvoiceNumberData As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents lvlAVRDate As Label
    Friend WithEvents OleDbConnection1 As OleDb.OleDbConnection
    Friend WithEvents btnUpdate As Button
    Friend WithEvents btnCancelAll As Button
    Friend WithEvents DA_AVR_Info As OleDb.OleDbDataAdapter
    Friend WithEvents DS_AVR_Info1 As DS_AVR_Info
    Friend WithEvents dtpAVRDate As DateTimePicker
    Friend WithEvents btnClear As Button
    Friend WithEvents lblAVRDateData As Label
    Friend WithEvents btnSaveAuctionDate As Button
    Friend WithEvents lblAuctionDate As Label
    Friend WithEvents dtpAuctionDate As DateTimePicker
    Friend WithEvents btnClearAuction As Button
    Friend WithEvents btnSaveAVR As Button
    Friend WithEvents lblAuctionDateData As Label
    Friend WithEvents OleDbSelectCommand1 As OleDb.OleDbCommand
End Class
