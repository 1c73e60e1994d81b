' Stand-in for the Infragistics tool-tip manager (a commercial WinForms library that no package
' registry here serves). Form2 only declares a field of this type.
Namespace Infragistics.Win.UltraWinToolTip

    Public Class UltraToolTipManager
        Inherits System.ComponentModel.Component
    End Class

End Namespace
