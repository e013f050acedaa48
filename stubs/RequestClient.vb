' Stand-in for the client of the bank's help-desk web service, which cannot be had here.
' It reckons the fixed and recurring deposit answers itself, from the caller's inputs and the
' schemes in Schemes.csv beside it.
Public Class RequestClient
    Implements IDisposable

    Public Function GetFDRecknor(ByVal interestMethod As Integer, ByVal amount As Decimal, ByVal fromDate As Date, ByVal period As Integer, ByVal periodUnitId As Integer, ByVal rate As Decimal, ByVal reserved As Integer, ByVal showByScheme As Boolean, ByVal paymentFrequency As Integer, ByVal compoundingFrequency As Integer) As DataSet
        If Not showByScheme Then
            Dim interest As Double = FDInterest(interestMethod, amount, period, periodUnitId, rate, paymentFrequency, compoundingFrequency)
            Return Summary(interest, FDMaturity(interestMethod, amount, interest))
        End If
        Return ByScheme(TermMonths(period, periodUnitId), rate,
            Function(schemeRate) FDInterest(interestMethod, amount, period, periodUnitId, schemeRate, paymentFrequency, compoundingFrequency),
            Function(interest) FDMaturity(interestMethod, amount, interest))
    End Function

    Public Function GetRDRecknor(ByVal installment As Decimal, ByVal fromDate As Date, ByVal period As Integer, ByVal periodUnitId As Integer, ByVal rate As Decimal, ByVal extraRate As Decimal, ByVal showByScheme As Boolean) As DataSet
        Dim months As Integer = TermMonths(period, periodUnitId)
        If Not showByScheme Then
            Return Summary(RDMaturity(installment, months, rate))
        End If
        Return ByScheme(months, extraRate,
            Function(schemeRate) RDMaturity(installment, months, schemeRate) - months * installment,
            Function(interest) months * installment + interest)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' No channel is held open.
    End Sub

    Private Shared Function TermMonths(ByVal period As Integer, ByVal periodUnitId As Integer) As Integer
        If periodUnitId = 68 Then Return period \ 30
        Return period
    End Function

    Private Shared Function TermYears(ByVal period As Integer, ByVal periodUnitId As Integer) As Double
        If periodUnitId = 68 Then Return period / 365
        Return period / 12
    End Function

    Private Shared Function TimesAYear(ByVal frequency As Integer) As Integer
        Select Case frequency
            Case 71 : Return 12
            Case 72 : Return 4
            Case 73 : Return 2
            Case 74 : Return 1
        End Select
        Return 0
    End Function

    Private Shared Function FDInterest(ByVal interestMethod As Integer, ByVal amount As Double, ByVal period As Integer, ByVal periodUnitId As Integer, ByVal rate As Double, ByVal paymentFrequency As Integer, ByVal compoundingFrequency As Integer) As Double
        Dim years As Double = TermYears(period, periodUnitId)
        Select Case interestMethod
            Case 273, 274, 277
                ' 277 compounds at the payment frequency, 273 and 274 at the compounding frequency.
                Dim n As Integer = TimesAYear(If(interestMethod = 277, paymentFrequency, compoundingFrequency))
                Return amount * (1 + rate / (100 * n)) ^ (n * years) - amount
            Case 276
                Dim r As Double = rate / 1200
                Return amount * r / (1 + r) * TermMonths(period, periodUnitId)
        End Select
        Return amount * rate * years / 100
    End Function

    Private Shared Function FDMaturity(ByVal interestMethod As Integer, ByVal amount As Double, ByVal interest As Double) As Double
        Select Case interestMethod
            Case 271, 273, 277
                Return amount + interest
        End Select
        Return amount
    End Function

    Private Shared Function RDMaturity(ByVal installment As Double, ByVal months As Integer, ByVal rate As Double) As Double
        Dim maturity As Double = 0
        For k As Integer = 1 To months
            maturity += installment * (1 + rate * k / 1200)
        Next
        Return maturity
    End Function

    Private Shared Function Summary(ByVal ParamArray values() As Double) As DataSet
        Dim table As New DataTable()
        For i As Integer = 0 To values.Length - 1
            table.Columns.Add("Column" & i, GetType(Double))
        Next
        table.Rows.Add(values.Cast(Of Object)().ToArray())
        Dim result As New DataSet()
        result.Tables.Add(table)
        Return result
    End Function

    ' One heading row and three figures for each scheme whose terms hold the entered term.
    Private Shared Function ByScheme(ByVal months As Integer, ByVal addedRate As Double, ByVal interestAt As Func(Of Double, Double), ByVal maturityOf As Func(Of Double, Double)) As DataSet
        Dim table As New DataTable()
        table.Columns.Add("Name", GetType(String))
        table.Columns.Add("Value", GetType(String))
        Using reader As New IO.StreamReader(GetType(RequestClient).Assembly.GetManifestResourceStream("Schemes.csv"))
            reader.ReadLine()
            Do While reader.Peek() >= 0
                Dim fields() As String = reader.ReadLine().Split(","c)
                If months >= CInt(fields(1)) AndAlso months <= CInt(fields(2)) Then
                    Dim schemeRate As Double = Val(fields(3)) + addedRate
                    Dim interest As Double = interestAt(schemeRate)
                    table.Rows.Add(fields(0), fields(0))
                    table.Rows.Add("Interest Rate", schemeRate.ToString("0.00"))
                    table.Rows.Add("Interest Amount", interest.ToString("0.00"))
                    table.Rows.Add("Maturity Amount", maturityOf(interest).ToString("0.00"))
                End If
            Loop
        End Using
        Dim result As New DataSet()
        result.Tables.Add(table)
        Return result
    End Function
End Class
