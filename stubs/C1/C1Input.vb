' Sostituto di ComponentOne C1.Win.C1Input (C1NumericEdit e le enumerazioni impostate dai form):
' una casella di testo che accetta un numero e ne restituisce il valore in Value.
Imports System.ComponentModel
Imports System.Globalization

Namespace C1.Win.C1Input

    Public Enum FormatTypeEnum
        NumericEdit
        GeneralNumber
    End Enum

    Public Enum DropDownFormAlignmentEnum
        Near
        Far
    End Enum

    <Flags()> Public Enum DropDownControlButtonFlags
        None = 0
        DropDown = 1
    End Enum

    Public Class C1NumericEdit
        Inherits TextBox
        Implements ISupportInitialize

        Private eFormato As FormatTypeEnum = FormatTypeEnum.NumericEdit
        Private dValore As Double

        Public Sub New()
            Text = Formatta(0)
        End Sub

        Public Property DropDownFormAlign As DropDownFormAlignmentEnum
        Public Property VisibleButtons As DropDownControlButtonFlags

        ''' <summary>NumericEdit mostra il numero con due decimali e separatore delle migliaia,
        ''' GeneralNumber lo mostra semplice.</summary>
        Public Property FormatType As FormatTypeEnum
            Get
                Return eFormato
            End Get
            Set(ByVal value As FormatTypeEnum)
                eFormato = value
                Text = Formatta(Me.Value)
            End Set
        End Property

        ''' <summary>Il numero scritto nella casella (Double); se il testo non è un numero, l'ultimo valido.</summary>
        Public Property Value As Object
            Get
                Dim d As Double
                If Double.TryParse(Text, NumberStyles.Number, CultureInfo.CurrentCulture, d) Then dValore = d
                Return dValore
            End Get
            Set(ByVal value As Object)
                dValore = If(value Is Nothing OrElse value Is DBNull.Value, 0, CDbl(value))
                Text = Formatta(dValore)
            End Set
        End Property

        Private Function Formatta(ByVal d As Double) As String
            Return If(eFormato = FormatTypeEnum.GeneralNumber, d.ToString(CultureInfo.CurrentCulture), d.ToString("N2", CultureInfo.CurrentCulture))
        End Function

        ' Lascia passare solo cifre, segno, separatori e tasti di controllo.
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            Dim nf As NumberFormatInfo = CultureInfo.CurrentCulture.NumberFormat
            If Not (Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "-"c OrElse _
                    nf.NumberDecimalSeparator.Contains(e.KeyChar) OrElse nf.NumberGroupSeparator.Contains(e.KeyChar)) Then
                e.Handled = True
            End If
            MyBase.OnKeyPress(e)
        End Sub

        ' All'uscita la casella mostra il valore nel formato scelto.
        Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
            Text = Formatta(Me.Value)
            MyBase.OnValidating(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
