Namespace TelvaLin.Paint
''' <summary>
''' Tool strip buttons of the Toolbars layout, each holding the settings its panel edits. ToClose
''' tells whether the panel closes once a choice is made.
''' </summary>
Public Class ThemeToolStrip
    Inherits ToolStripButton

    Public Property TemplateProperties As ThemeProperties
    Public Property ToClose As Boolean
End Class

Public Class FontToolStrip
    Inherits ToolStripButton

    Public Property FontDetails As FontProperties
    Public Property ToClose As Boolean
End Class

Public Class ImageToolStrip
    Inherits ToolStripButton

    Public Property FontDetails As ImageProperties
End Class

Public Class BackgroundToolStrip
    Inherits ToolStripButton

    Public Property BackgroundDetails As BackgroundProperties
End Class

Public Class MaskToolStrip
    Inherits ToolStripButton

    Public Property MaskDetails As MaskProperties
End Class

Public Class BorderToolStrip
    Inherits ToolStripButton

    Public Property BorderDetails As BorderProperties
End Class
End Namespace
