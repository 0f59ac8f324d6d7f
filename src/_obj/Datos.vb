' Datos groups two Cliente records, the insured and the payer, while Table is one coverage row
' that ties a section to a coverage's sum insured, net premium and deductible text.
Namespace obj
Public Class Datos
    Public Property Asegurado As Cliente
    Public Property Pagador As Cliente
End Class

Public Class Table
    Public Property seccionID As Integer
    Public Property seccion As String

    Public Property cobSumaAsegurada As Decimal
    Public Property cobPrimaNeta As Decimal
    Public Property coberturaID As Integer
    Public Property descripcionCobertura As String
    Public Property descripcionDeducible As String

    ''' <summary>
    ''' The seven values are positional and strings are interleaved with numbers, so argument order
    ''' must follow the declaration; declaring this constructor also removes the parameterless one.
    ''' </summary>
    Public Sub New(seccionID As Integer, seccion As String, cobSumaAsegurada As Decimal, cobPrimaNeta As Decimal, coberturaID As Integer, descripcionCobertura As String, descripcionDeducible As String)
        Me.seccionID = seccionID
        Me.seccion = seccion
        Me.cobSumaAsegurada = cobSumaAsegurada
        Me.cobPrimaNeta = cobPrimaNeta
        Me.coberturaID = coberturaID
        Me.descripcionCobertura = descripcionCobertura
        Me.descripcionDeducible = descripcionDeducible
    End Sub
End Class
End Namespace
