' Stand-in for the outside control suite's calc manager, which no registry serves:
' Calculate evaluates one call of roundup or rounddown on numeric arguments, in Decimal.
Namespace Infragistics.Win.UltraWinCalcManager

    Public Class UltraCalcManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ContainingControl As ContainerControl

        ' roundup(x,n) rounds x away from zero to n decimal places, rounddown(x,n) toward zero.
        Public Function Calculate(ByVal formula As String) As Decimal
            Dim parsed As Match = Regex.Match(formula, "^\s*(\w+)\s*\((.*)\)\s*$")
            If Not parsed.Success Then Throw New FormatException("'" & formula & "' is not a function call.")
            Dim name As String = parsed.Groups(1).Value.ToLowerInvariant()
            If name <> "roundup" AndAlso name <> "rounddown" Then
                Throw New NotSupportedException("Unknown function '" & parsed.Groups(1).Value & "'.")
            End If
            Dim args() As String = parsed.Groups(2).Value.Split(","c)
            If args.Length <> 2 Then Throw New ArgumentException(name & " takes 2 arguments, not " & args.Length & ".")
            Dim values(1) As Decimal
            For i As Integer = 0 To 1
                If args(i).Trim() = "" Then Throw New ArgumentException("Argument " & (i + 1) & " of " & name & " is empty.")
                If Not Decimal.TryParse(args(i), NumberStyles.Float, CultureInfo.InvariantCulture, values(i)) Then
                    Throw New FormatException("Argument " & (i + 1) & " of " & name & ", '" & args(i).Trim() & "', is not a number.")
                End If
            Next
            Dim factor As Decimal = CDec(10 ^ Decimal.Truncate(values(1)))
            Dim scaled As Decimal = values(0) * factor
            If name = "roundup" Then
                Return Math.Sign(scaled) * Math.Ceiling(Math.Abs(scaled)) / factor
            End If
            Return Decimal.Truncate(scaled) / factor
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
