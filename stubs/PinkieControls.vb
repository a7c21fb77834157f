' Stand-in for PinkieControls.ButtonXP, a third-party button control drawn in the Windows XP
' style, which is not to be had here: a plain button.
Namespace PinkieControls

    Public Class ButtonXP
        Inherits System.Windows.Forms.Button
    End Class

End Namespace
