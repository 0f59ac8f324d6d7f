' Currency codes with no explicit values, so MXN is zero and USD is one.
Namespace obj
Public Enum Moneda
    MXN
    USD
End Enum
End Namespace
