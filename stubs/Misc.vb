' Stand-in for the outside control suite's label and button, which no registry serves:
' Windows Forms' own Label and Button carry all that FrmCalc's designer sets.
Namespace Infragistics.Win.Misc

    Public Class UltraLabel
        Inherits Label
    End Class

    Public Class UltraButton
        Inherits Button
    End Class
End Namespace
