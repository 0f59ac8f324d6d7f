' Payment form codes whose explicit values are not consecutive.
Namespace obj
Public Enum FormaPagoID
    Contado = 1
    Semestral = 2
    Trimestral = 4
    Mensual = 6
End Enum
End Namespace
