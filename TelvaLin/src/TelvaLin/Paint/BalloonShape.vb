Namespace TelvaLin.Paint
''' <summary>
''' Enumeração com os tipos de balão que podem ser configurados para o pincel em formato de balão.
''' </summary>
Public Enum BalloonShape
    ''' <summary>
    ''' Indica que o balão terá o formado de uma Elipse.
    ''' </summary>
    Ellipse = 0

    ''' <summary>
    ''' Indica que o balão terá o formado de um Retângulo.
    ''' </summary>
    Rectangle = 1

    ''' <summary>
    ''' Indica que o balão terá o formato de um Retângulo de cantos arredondados.
    ''' </summary>
    RoundedRectangle = 2
End Enum
End Namespace
