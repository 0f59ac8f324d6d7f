' Payment method codes with explicit values from one to seven.
Namespace obj
Public Enum MetodoPagoID
    Efectivo = 1
    Visa = 2
    MasterCard = 3
    Amex = 4
    DCuenta = 5
    DClabe = 6
    TD = 7
End Enum
End Namespace
