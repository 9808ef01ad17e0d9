' Stand-in for the outside control suite's numeric editor, which no registry serves:
' a text box whose Value is its text read as a number that fits MaskInput.
Namespace Infragistics.Win.UltraWinEditors

    Public Enum NumericType
        [Double]
    End Enum

    Public Class UltraNumericEditor
        Inherits TextBox
        Implements ISupportInitialize

        Public Property MaskInput As String
        Public Property NumericType As NumericType
        Public Property PromptChar As Char

        ' The text as a number, Nothing when it is empty. MaskInput's "-" allows a minus,
        ' each "n" a digit, and "." the point.
        Public Property Value As Object
            Get
                Dim input As String = Text.Trim()
                If input = "" Then Return Nothing
                Dim parts() As String = MaskInput.TrimStart("-"c).Split("."c)
                Dim pattern As String = "^" & If(MaskInput.StartsWith("-"), "-?", "") & "\d{0," & parts(0).Length & "}" &
                    If(parts.Length > 1, "(\.\d{0," & parts(1).Length & "})?", "") & "$"
                If Not Regex.IsMatch(input, pattern) Then
                    Throw New FormatException("'" & input & "' does not fit the mask " & MaskInput & ".")
                End If
                Return Double.Parse(input, CultureInfo.InvariantCulture)
            End Get
            Set(ByVal value As Object)
                Text = Convert.ToString(value, CultureInfo.InvariantCulture)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
