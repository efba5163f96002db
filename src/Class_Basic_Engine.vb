''' <summary>
''' The base of Engine: the chart's stems, branches and hidden stems of Class_Basic_Element.
''' </summary>
Public Class Class_Basic_Engine
    Inherits Class_Basic_Element

End Class
