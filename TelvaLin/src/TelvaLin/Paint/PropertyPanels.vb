Namespace TelvaLin.Paint
''' <summary>
''' Panels of the Paint layout that edit one group of settings of Obj, the selected object.
''' </summary>
Public Class ucFonts
    Inherits UserControl

    Public Event ControlChange(ByVal sender As Object, ByVal e As FontPropertiesEventArgs)

    Public Property FontDetails As FontProperties
    Public Property IsCollapsable As Boolean = True
    Public Property IsOpen As Boolean
    Public Property Obj As Annotater
End Class

Public Class ucTheme
    Inherits UserControl

    Public Property TemplateProperties As ThemeProperties
    Public Property IsOpen As Boolean
    Public Property Obj As Annotater
End Class

Public Class ucMask
    Inherits UserControl

    Public Property MaskProperties As MaskProperties
    Public Property IsCollapsable As Boolean = True
    Public Property Obj As Annotater
End Class

Public Class ucBackground
    Inherits UserControl

    Public Property BackgroundProperties As BackgroundProperties
    Public Property IsCollapsable As Boolean = True
    Public Property Obj As Annotater
End Class

Public Class ucImage
    Inherits UserControl

    Public Property ImageProperties As ImageProperties
    Public Property IsCollapsable As Boolean = True
    Public Property Obj As Annotater
End Class

Public Class ucEditSvg
    Inherits UserControl

    Public Property IsCollapsable As Boolean = True
    Public Property Obj As Annotater
End Class

''' <summary>
''' The border panel is ucFilters (radius, stroke width and opacity of Obj).
''' </summary>
Public Class ucBorder
    Inherits ucFilters
End Class

''' <summary>
''' The simple-shape panel is ucPolygonShapes (border and fill colours, size, opacity and shape).
''' </summary>
Public Class ucNormalShape
    Inherits ucPolygonShapes
End Class
End Namespace
