Partial Friend NotInheritable Class MainForm3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are the import and export buttons. Their click handlers bind through the WithEvents
    ''' fields, so the fields must hold the live button instances for the handlers to fire.
    ''' </summary>
    ''' <summary>
    ''' The numeric suffixes do not follow declaration order. Field order has no effect on layout,
    ''' z-order or tab order, which come from control properties and the order controls are added to
    ''' a container.
    ''' </summary>
End Class
