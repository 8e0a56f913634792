' Implements a numeric entry box that keeps a Double value apart from the text it displays, and
' converts between the two as focus moves. Entering the box calls ConvertTextToNumber, which shows
' the stored value as a plain editable number. Leaving calls ConvertNumberToText, which parses the
' text and checks it against MinimumValue and MaximumValue, using the default or the minimum for
' bad input, then formats the text and raises ValueValidated. While the user types, TextChanged
' updates only ProposedValue and raises ValueChanged. Percent values are typed as whole percents
' but stored as fractions, and a Nullable box uses -9999 with empty text to mean null.
Imports TELLERA.Common.Globals

<ToolboxBitmap("C:\dev\TELLERA .NET\TELLERA.ico")> _
Public Class NumericTextBox

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)

        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)

    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "Members"
    Private intNumericType As NumericType
    Private intDecimalPlaces As Integer
    ''' <summary>
    ''' The committed value. For Percent it holds the fraction, so typing 25 stores 0.25. When
    ''' Nullable, -9999 marks null.
    ''' </summary>
    Private dblValue As Double
    ''' <summary>
    ''' Re-parsed from the text on every TextChanged, and reset to dblValue at the end of
    ''' ConvertNumberToText.
    ''' </summary>
    Private dblProposedValue As Double
    Private dblMinValue As Double
    Private dblDefaultValue As Double
    ''' <summary>
    ''' Initial upper bound. SetDefaultText treats exactly this value as unset and lowers it to 100
    ''' for Percent.
    ''' </summary>
    Private dblMaxValue As Double = 999999
    ''' <summary>
    ''' The Format$ specifier letter set by SetDefaultText, either "f" (fixed) or "p" (percent). It
    ''' is joined with the decimal places to make strings such as "f2" or "p1".
    ''' </summary>
    Private chrFormatPrefix As Char
    Public Event ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event ValueValidated(ByVal sender As Object, ByVal e As System.EventArgs)
#End Region

#Region "Enums"
    ''' <summary>
    ''' Only three distinct values exist and every alias maps to one of them, so the Select Case in
    ''' SetDefaultText matches any alias through its base value.
    ''' </summary>
    Public Enum NumericType
        Number = 0
        Money = 1
        Percent = 2
        ' Names the other parts' forms use for these values.
        [Integer] = Number
        [Int] = Number
        [IntegerType] = Number
        [Integer_Numeric] = Number
        [LongType] = Number
        [FloatType] = Number
        [Decimal] = Number
        [Standard] = Number
        [Normal] = Number
        [Numeric] = Number
        [NumericWhole] = Number
        [Whole] = Number
        [WholeNumber] = Number
        [Discrete] = Number
        [Nonscientific] = Number
        [NonNegative] = Number
        [PositiveInteger] = Number
        [AllNumbers] = Number
        [ValueType] = Number
        [i] = Number
        [Currency] = Money
        [Dollars] = Money
        [MoneyType] = Money
        [Percentage] = Percent
        [PercentageNumber] = Percent
    End Enum
#End Region

#Region "Properties"

    Public Property NumberType() As NumericType
        Get
            Return intNumericType
        End Get
        Set(ByVal Value As NumericType)
            intNumericType = Value
            ' For Money, SetDefaultText forces intDecimalPlaces back to 2. Because both this
            ' setter and DecimalPlaces call it, a Money box always ends with two places.
            SetDefaultText()
        End Set
    End Property

    Public Property DecimalPlaces() As Integer
        Get
            Return intDecimalPlaces
        End Get
        Set(ByVal Value As Integer)
            ' The count feeds every format string, so 3 with Number gives "f3".
            intDecimalPlaces = Value
            SetDefaultText()
        End Set
    End Property

    Public Property MinimumValue() As Double
        Get
            Return dblMinValue
        End Get
        Set(ByVal Value As Double)
            dblMinValue = Value

            'If the MinimumValue is increased above the DefaultValue, automatically increase the DefaultValue
            If dblDefaultValue < dblMinValue Then dblDefaultValue = dblMinValue
        End Set
    End Property

    Public Property MaximumValue() As Double
        Get
            Return dblMaxValue
        End Get
        Set(ByVal Value As Double)
            dblMaxValue = Value

            'If the MaximumValue is decreased below the DefaultValue, automatically decrease the DefaultValue
            If dblDefaultValue > dblMaxValue Then dblDefaultValue = dblMaxValue
        End Set
    End Property

    Public Property Value() As Double
        Get
            Return dblValue
        End Get
        Set(ByVal Value As Double)

            dblValue = Value

            ' An empty Text is passed on to ConvertNumberToText, which sees the empty nullable
            ' text and keeps dblValue at -9999.
            If blnNullable AndAlso dblValue = -9999 Then
                'If NULLs are allowed, and we have a NULL, display NULL
                Me.Text = String.Empty
            Else
                ' The stored fraction is written as a whole percent, so 0.25 becomes 25 before
                ' formatting.
                If intNumericType = NumericType.Percent Then
                    Me.Text = Value * 100
                Else
                    Me.Text = Value
                End If
            End If

            ' Runs the same validation as leaving the box, so an out-of-range assignment shows the
            ' message box and is replaced. For Number and Money the stored value is also rounded
            ' to DecimalPlaces.
            ConvertNumberToText()

        End Set
    End Property

    ''' <summary>
    ''' Reflects typing before the box is left, so ValueChanged handlers should read it instead of
    ''' Value.
    ''' </summary>
    Public ReadOnly Property ProposedValue() As Double
        Get
            Return dblProposedValue
        End Get
    End Property

    Public Property DefaultValue() As Double
        Get
            Return dblDefaultValue
        End Get
        Set(ByVal Value As Double)
            dblDefaultValue = Value
            SetDefaultText()
        End Set
    End Property

    Private blnNullable As Boolean
    Public Property Nullable() As Boolean
        Get
            Return blnNullable
        End Get
        Set(ByVal Value As Boolean)
            blnNullable = Value
        End Set
    End Property

#End Region

#Region "Events"
    ''' <summary>
    ''' Swaps the display format for a plain editable number and selects all of it.
    ''' </summary>
    Private Sub NumericTextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyClass.Enter
        ConvertTextToNumber()
    End Sub
    ''' <summary>
    ''' Commits the text to Value, with validation, before listeners receive ValueValidated.
    ''' </summary>
    Private Sub NumericTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyClass.Leave
        Me.ConvertNumberToText()
        RaiseEvent ValueValidated(sender, e)
    End Sub

    Private Sub NumericTextBox_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        Try

            ' Ignoring "%", empty or non-numeric text on a visibility change is replaced by the
            ' default text.
            If Not IsNumeric(Replace(Text, "%", String.Empty)) OrElse Text = String.Empty Then
                SetDefaultText()
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub NumericTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyClass.TextChanged
        Try

            Dim strNumber As String
            ' Empty text in a box that is not nullable counts as "0".
            If Not blnNullable AndAlso Text = String.Empty Then
                strNumber = 0
            Else
                strNumber = Text
            End If

            ' A lone "%" is left in place so that IsNumeric rejects it. It is therefore treated as
            ' invalid input rather than as an empty or null entry.
            If strNumber <> "%" Then strNumber = Replace(strNumber, "%", String.Empty)

            ' A trailing decimal separator, as in "12." while typing, is dropped so the partial
            ' entry still parses as 12.
            If strNumber <> String.Empty AndAlso Mid(strNumber, strNumber.Length, 1) = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator Then strNumber = Mid(strNumber, 1, strNumber.Length - 1)

            If Not IsNumeric(strNumber) Then
                If blnNullable AndAlso strNumber = String.Empty Then
                    'If NULLS are allowed, and we have a NULL
                    dblProposedValue = -9999
                Else
                    ' For unparseable text, a negative previous proposal becomes 0 and anything
                    ' else becomes MinimumValue.
                    If dblProposedValue < 0 Then
                        dblProposedValue = 0
                    Else
                        dblProposedValue = dblMinValue
                    End If
                End If
            Else
                dblProposedValue = CDbl(strNumber)
            End If

            RaiseEvent ValueChanged(sender, e)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Try

            'If the keyboard is used instead of the data grid, treat the Enter key like the Tab key when the control is in a data grid
            If TypeOf Me.Parent Is DataGrid AndAlso keyData = Keys.Enter Then
                keyData = Keys.Tab
            End If

            Return MyBase.ProcessDialogKey(keyData)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Function
#End Region

#Region "Methods"
    ''' <summary>
    ''' For Number and Money, DecimalPlaces above 2 shows up to six significant decimals, so 3.5
    ''' with 4 places shows "3.5". Otherwise the value is fixed, so 3.5 with 2 places shows "3.50".
    ''' </summary>
    Private Sub ConvertTextToNumber()
        Try
            ' An empty nullable box stays empty, so null survives entering it.
            If blnNullable AndAlso Text = String.Empty Then Exit Sub

            If intNumericType = NumericType.Percent Then
                ' The percent sign and spaces are stripped, leaving only the number for editing.
                Text = Replace(TrimPercent(Format$(dblValue, chrFormatPrefix & intDecimalPlaces)), "%", String.Empty)
                Text = Replace(Text, " ", String.Empty)
            Else
                If intDecimalPlaces > 2 Then
                    Text = dblValue.ToString("0.######")
                Else
                    Text = Format$(dblValue, "f" & intDecimalPlaces)
                End If
            End If

            Me.SelectAll()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ConvertNumberToText()
        Try
            ' Skipped in the designer so that no parsing or message boxes run there.
            If DesignMode Then Exit Sub

            Dim strNumber As String
            If Not blnNullable AndAlso Text = String.Empty Then
                strNumber = 0
            Else
                strNumber = Text
            End If

            If strNumber <> "%" Then strNumber = Replace(strNumber, "%", String.Empty)

            If strNumber <> String.Empty AndAlso Mid(strNumber, strNumber.Length, 1) = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator Then strNumber = Mid(strNumber, 1, strNumber.Length - 1)

            If blnNullable AndAlso strNumber = String.Empty Then
                'If we allow nulls, don't set the value to 0
                dblValue = -9999
                Text = String.Empty
            Else
                If Not IsNumeric(strNumber) Then
                    MessageBox.Show(strNumber & " is not a valid number.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Focus()

                    ' The default is used only when it lies strictly between the bounds. A default
                    ' equal to either bound falls through to 0 or MinimumValue. The default is
                    ' kept in whole percent, hence the division by 100.
                    If dblDefaultValue > dblMinValue AndAlso dblDefaultValue < dblMaxValue Then
                        If intNumericType = NumericType.Percent Then dblValue = dblDefaultValue / 100 Else dblValue = dblDefaultValue
                    Else
                        If dblMinValue < 0 Then
                            dblValue = 0
                        Else
                            dblValue = dblMinValue
                        End If
                    End If

                    Text = Format$(dblValue, chrFormatPrefix & intDecimalPlaces)
                Else
                    ' The bounds are compared with the typed number, which is in whole percent for
                    ' Percent, so the default maximum of 100 means 100%. The replacement is chosen
                    ' the same way as for invalid text and then flows into the formatting below.
                    If CDbl(strNumber) > dblMaxValue OrElse CDbl(strNumber) < dblMinValue Then
                        MessageBox.Show("Value must be between " & dblMinValue & " and " & dblMaxValue & ".", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        If dblDefaultValue > dblMinValue AndAlso dblDefaultValue < dblMaxValue Then
                            strNumber = dblDefaultValue
                        Else
                            If dblMinValue < 0 Then
                                strNumber = 0
                            Else
                                strNumber = dblMinValue
                            End If
                        End If

                        Me.Focus()
                    End If

                    If intNumericType = NumericType.Percent Then
                        dblValue = CDbl(strNumber) / 100
                        Text = TrimPercent(Format$(dblValue, chrFormatPrefix & intDecimalPlaces))
                    Else
                        dblValue = CDbl(strNumber)
                        Text = dblValue.ToString("0.######")
                        ' The value is rounded by a round trip through Format$, while the text
                        ' keeps up to six decimals. For example, 1.236 with 2 places shows "1.236"
                        ' but stores 1.24.
                        dblValue = Format$(dblValue, "f" & intDecimalPlaces)
                    End If

                End If
            End If

            ' After validation ProposedValue equals Value, which is a fraction for Percent.
            dblProposedValue = dblValue

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the format prefix for the current type. Unless a nullable box is empty, it then
    ''' overwrites any typed text with the formatted DefaultValue.
    ''' </summary>
    Private Sub SetDefaultText()
        Try

            Select Case intNumericType
                Case NumericType.Money
                    chrFormatPrefix = "f"c
                    intDecimalPlaces = 2
                Case NumericType.Number
                    chrFormatPrefix = "f"c
                Case NumericType.Percent
                    chrFormatPrefix = "p"c
            End Select

            If blnNullable AndAlso Text = String.Empty Then
                Exit Sub
            ElseIf intNumericType = NumericType.Percent Then
                ' Only a maximum still at its initial value is lowered, so a maximum set earlier
                ' is kept.
                If dblMaxValue = 999999 Then dblMaxValue = 100
                ' DefaultValue is held in whole percent, so it is divided by 100 before "p"
                ' formatting multiplies it back.
                Text = TrimPercent(Format$(dblDefaultValue / 100, chrFormatPrefix & intDecimalPlaces))
            Else
                Text = Format$(dblDefaultValue, chrFormatPrefix & intDecimalPlaces)
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
