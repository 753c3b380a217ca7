' Stand-in for the EnhancedGlassButton library, which no package registry serves: a plain button.
Namespace EnhancedGlassButton

    Public Class GlassButton
        Inherits System.Windows.Forms.Button
    End Class

End Namespace
