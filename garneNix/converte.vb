''' <summary>
''' Declares the converte class; its body here adds no members or behavior.
''' </summary>
Public Class converte

End Class
