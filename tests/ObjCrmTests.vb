''' <summary>
''' Checks that ObjCrm.Recibos builds one Recibo element per payment of the plan, dated in monthly
''' steps from the row's Fecha_Expedicion. The first receipt carries the first-payment amount and
''' Status 1, and later ones carry the subsequent amount and Status 0. Bimestral yields no receipts.
''' </summary>
Public Class ObjCrmTests

    <Theory>
    <InlineData("Anual", 1, 12)>
    <InlineData("Semestral", 2, 6)>
    <InlineData("Trimestral", 4, 3)>
    <InlineData("Mensual", 12, 1)>
    <InlineData("Bimestral", 0, 0)>
    Public Sub Recibos_UnoPorPagoConSuFecha(formaPago As String, cuantos As Integer, meses As Integer)
        Dim resp As String = ""
        Dim llave = Cotizador.Instancia.RegistraCotizacion("agente1", Producto(formaPago), resp)
        Dim expedicion = CDate(FilaDe(llave)("Fecha_Expedicion"))

        Dim recibos = New ObjCrm().Recibos(llave).Elements("Recibo").ToList()

        Assert.Equal(cuantos, recibos.Count)
        For i = 0 To recibos.Count - 1
            ' For example, Trimestral gives receipts at expedition plus 0, 3, 6 and 9 months,
            ' formatted dd/MM/yyyy.
            Assert.Equal(expedicion.AddMonths(meses * i).ToString("dd/MM/yyyy"), recibos(i).Attribute("FechaPago").Value)
            Assert.Equal(If(i = 0, "2300.25", "2050.25"), recibos(i).Attribute("Importe").Value)
            Assert.Equal(If(i = 0, "1", "0"), recibos(i).Attribute("Status").Value)
        Next
    End Sub

End Class
