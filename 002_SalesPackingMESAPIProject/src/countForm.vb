<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class countForm
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these controls WithEvents lets methods attach to their events with Handles
    ''' clauses, and handlers are rewired automatically when a field is reassigned.
    ''' </summary>
    Friend WithEvents lbbox8 As Label
    ''' <summary>
    ''' From here on, each item uses the same Panel, TextBox and Label trio, so adding an item means
    ''' declaring all three together.
    ''' </summary>
    Friend WithEvents pnkeyring As Panel
    Friend WithEvents txbkeyring As TextBox
    Friend WithEvents lbkeyring As Label
    Friend WithEvents pnMaximumAlpha As Panel
    Friend WithEvents txbMaximumAlpha As TextBox
    Friend WithEvents lbMaximumAlpha As Label
    Friend WithEvents pndoenaliftingtoner As Panel
    Friend WithEvents txbdoenaliftingtoner As TextBox
    Friend WithEvents lbdoenaliftingtoner As Label
    Friend WithEvents pndoenaliftingamp As Panel
    Friend WithEvents txbdoenaliftingamp As TextBox
    Friend WithEvents lbdoenaliftingamp As Label
    Friend WithEvents pndoenaliftingcream As Panel
    Friend WithEvents txbdoenaliftingcream As TextBox
    Friend WithEvents lbdoenaliftingcream As Label
    Friend WithEvents pnfirmingcollagengel As Panel
    Friend WithEvents txbfirmingcollagengel As TextBox
    Friend WithEvents lbfirmingcollagengel As Label
    Friend WithEvents pnkeyringSally As Panel
    Friend WithEvents txbkeyringSally As TextBox
    Friend WithEvents lbkeyringSally As Label

    ''' <summary>
    ''' As a String field, formName is Nothing until some code assigns it.
    ''' </summary>
    Private formName As String

End Class
