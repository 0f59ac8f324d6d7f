' Marital status codes with explicit values from one to six.
Namespace obj
Public Enum EdoCivil
    Casado = 1
    Soltero = 2
    Divorciado = 3
    UnionLibre = 4
    Viudo = 5
    NoProporcionado = 6
End Enum
End Namespace
