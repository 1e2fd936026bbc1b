#Region "Imports directive"

#End Region

''' <summary>
''' Builds a yearly balance schedule for one loan. AnnualResults maps each Integer year to the
''' balance at its start and also holds a "Total Payment" String key. The Hashtable keeps no
''' order.
''' </summary>
Public Class Mortgage

#Region "Enumerators"

	Public Enum LoanType
		Unknown = 0
		Interest_Only = 1
		Interest_Reducing = 2
		Table = 3
	End Enum

#End Region

#Region "Class Variables"

	Private _Principle As Double		'Initial Loan Amount
	Private _Term As Integer			'Term of Loan
	Private _Interest As Double			'Interest Rate
	Private _StartingYear As Integer	'Loan Est. Year
	Private _LoanType As LoanType		'Loan Type

	Private _AnnualResults As New Hashtable

	Private _MonthlyInterest As Double
	Private _TotalMonths As Integer
	Private _Validated As Boolean = True

#End Region

#Region "Constructor"

	Public Sub New(ByVal Principle As Double, ByVal TermYears As Integer, ByVal InterestRate As Double, ByVal StartingYear As Integer, ByVal LoanType As LoanType)
		_Principle = Principle
		_Term = TermYears
		' The rate is given as a percentage, so 5 becomes 0.05.
		_Interest = (InterestRate * 0.01)
		_StartingYear = StartingYear
		_LoanType = LoanType

		' There is no Case Else here, so Unknown leaves AnnualResults empty and Validated
		' true.
		Select Case LoanType
			Case Mortgage.LoanType.Table
				build_Table_Schedule()
			Case Mortgage.LoanType.Interest_Reducing
				build_InterestReducing_Schedule()
			Case Mortgage.LoanType.Interest_Only
				build_InterestOnly_Schedule()
		End Select

	End Sub

	Public Sub New(ByVal Row As DataRow)

		' An invalid row leaves every field at its default, AnnualResults empty and Validated
		' false. Check Validated before reading results.
		If ValidateMortgage(Row) = True Then

			_Principle = CType(Row.Item("LoanAmount"), Double)
			_Term = CType(Row.Item("LoanTermYears"), Integer)
			_Interest = CType(Row.Item("LoanInterestRatePA"), Double)
			_Interest *= 0.01 'Since percentate is entered as a double, I will convert it to a fraction here.

			_StartingYear = CType(Row.Item("LoanBeginsYear"), Integer)
			_LoanType = ConvertLoanType(CType(Row.Item("LoanType"), String))

			Select Case _LoanType
				Case Mortgage.LoanType.Table
					build_Table_Schedule()
				Case Mortgage.LoanType.Interest_Reducing
					build_InterestReducing_Schedule()
				Case Mortgage.LoanType.Interest_Only
					build_InterestOnly_Schedule()
				Case Else
					Throw New Exception("No loan type is specified.")
			End Select

		Else

			_Validated = False

		End If

	End Sub


#End Region

#Region "Public Methods"

	Public Function ConvertLoanType(ByVal Value As String) As LoanType

		' Only these three labels are recognised, and any other text gives Unknown.
		Select Case Value
			Case "Interest Only"
				ConvertLoanType = LoanType.Interest_Only
			Case "Interest Reducing"
				ConvertLoanType = LoanType.Interest_Reducing
			Case "Table Repayment"
				ConvertLoanType = LoanType.Table
			Case Else
				ConvertLoanType = LoanType.Unknown
		End Select

	End Function

	Public Function ValidateMortgage(ByVal row As DataRow) As Boolean

		' Every check runs, and any null or zero field makes the result False.
		ValidateMortgage = True

		With row

			If IsDBNull(.Item("LoanAmount")) OrElse CDec(.Item("LoanAmount")) = 0 Then
				ValidateMortgage = False
			End If

			If IsDBNull(.Item("LoanInterestRatePA")) OrElse CDec(.Item("LoanInterestRatePA")) = 0 Then
				ValidateMortgage = False
			End If

			If IsDBNull(.Item("LoanTermYears")) OrElse CInt(.Item("LoanTermYears")) = 0 Then
				ValidateMortgage = False
			End If

			If IsDBNull(.Item("LoanType")) OrElse ConvertLoanType(CType(.Item("LoanType"), String)) = LoanType.Unknown Then
				ValidateMortgage = False
			End If

			If IsDBNull(.Item("LoanBeginsYear")) OrElse CInt(.Item("LoanBeginsYear")) = 0 Then
				ValidateMortgage = False
			End If
		End With

	End Function

	Public ReadOnly Property AnnualResults() As Hashtable
		Get
			Return _AnnualResults
		End Get
	End Property

	Public ReadOnly Property Validated() As Boolean
		Get
			Return _Validated
		End Get
	End Property

#End Region

#Region "Private Methods"

	''' <summary>Calculates the payments that will cover the interest on the loan and reduce its principle</summary>
	Private Sub build_Table_Schedule()

		_AnnualResults.Clear()

		_MonthlyInterest = _Interest / 12
		_TotalMonths = _Term * 12 'Calculate how many total months the loan will be active

		Dim Payment As Double, Interest As Double
		Dim Balance As Double = _Principle 'Balance starts as the loan principle
		Dim TotalPayment As Double = 0
		Dim Month As Integer = 0, Year As Integer = _StartingYear
		Dim Principle As Double = 0

		_AnnualResults.Add(Year, Balance) 'Add annual summary: Year(Key Value)-----Start Balance (Item Value)
		Do 'Loop until Balance has been decreased to 0
			Interest = Balance * _MonthlyInterest 'Calculate monthly interest
			' The payment is the same every month: P * r / (1 - (1 + r)^-n). For example,
			' 100000 at 6% over 30 years gives r = 0.005, n = 360 and a payment of about
			' 599.55.
			Payment = calc_Payment() 'Calculate monthly payment

			Principle = Payment - Interest 'Calculate change in balance

			' Clamping to 0 ends the loop with the term's last payment, or earlier when a
			' payment overshoots; TotalPayment still adds that full payment.
			If (Balance - Principle) <= 0 OrElse (Year - _StartingYear) * 12 + Month + 1 >= _TotalMonths Then
				Balance = 0
			Else
				Balance -= Principle 'Decrement Balance monthly by principle
			End If

			TotalPayment += Payment
			Month += 1 'Increment Months

			' A year's closing balance is stored under the next year's key, so the first key
			' holds the principal.
			If Month = 12 Then
				Year += 1
				Month = 0
				_AnnualResults.Add(Year, Balance)
			End If
		Loop Until Balance = 0
		' A partial final year adds one more entry at Year + 1.
		If Month > 0 Then
			_AnnualResults.Add(Year + 1, Balance)
		End If

		_AnnualResults.Add("Total Payment", TotalPayment)

	End Sub

	''' <summary>Calculates the fixed monthly payment</summary>
	Private Function calc_Payment() As Double

		' This needs a nonzero term, and only the DataRow constructor checks for that. A zero
		' rate repays the principal in equal parts.
		If _MonthlyInterest = 0 Then Return _Principle / _TotalMonths
		calc_Payment = _Principle * (_MonthlyInterest / (1 - (1 + _MonthlyInterest) ^ (-_TotalMonths)))

	End Function

	''' <summary>Calculates a payment table specifically based on a paid amount to cover interest and reduce loan balance</summary>
	Private Sub build_InterestOnly_Schedule()

		_AnnualResults.Clear()

		Dim Balance As Double = _Principle
		Dim Interest As Double
		Dim AnnualPayment As Double = 0
		Dim Year As Integer = _StartingYear

		'Calculate the table prior to the full term years
		Dim k As Integer
		' The balance never falls here, so every year is stored with the full principal and is
		' charged the same interest.
		For k = Year To (_StartingYear + _Term - 1)
			Interest = Balance * _Interest
			AnnualPayment += Interest
			_AnnualResults.Add(k, Balance)
		Next

		'The principle is paid back at the end of the term
		' For example, 100000 at 5% over 10 years gives 10 x 5000 + 100000 = 150000.
		_AnnualResults.Add("Total Payment", AnnualPayment + Balance)

	End Sub

	''' <summary>Calculates a payment table spread out equally with interest on the total loan and its minimum value</summary>
	Private Sub build_InterestReducing_Schedule()

		_AnnualResults.Clear()

		_MonthlyInterest = _Interest / 12
		_TotalMonths = _Term * 12 'Calculate how many total months the loan will be active

		Dim i As Integer
		' The principal is repaid in equal monthly parts, so the payment falls as the interest
		' does. For example, 120000 over 10 years repays 1000 a month.
		Dim Principle As Double = _Principle / _TotalMonths 'Calculate the payment amount in equal increments
		Dim MonthlyInterest As Double
		Dim Balance As Double = _Principle
		Dim Year As Integer = _StartingYear
		Dim TotalPayment As Double = 0

		_AnnualResults.Add(Year, Balance)
		For i = 1 To _TotalMonths
			MonthlyInterest = Balance * _MonthlyInterest
			TotalPayment = TotalPayment + Principle + MonthlyInterest
			Balance -= Principle
			' Every 12th month the balance goes under the next year's key. After the last
			' month it is about 0, subject to rounding.
			If i Mod 12 = 0 Then
				Year += 1
				_AnnualResults.Add(Year, Balance)
			End If
		Next

		_AnnualResults.Add("Total Payment", TotalPayment)

	End Sub

#End Region

End Class
