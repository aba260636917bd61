Public Class SepticSystem

	Private MaxFlowFloor As Single
	Private MaxFlowPeople As Single

	'Septic System Variables
	Private mSystemName As String
	Private mSquareFeet As Single
	Private mSquareFeetFlow As Single
	Private mPeople As Single
	Private mPeopleFlow As Single
	Private mUnits As Single
	Private mUnitsFlow As Single
	Private mDwellingUnits As Single
	Private mAvgDaysUse As Single
	Private mAvgDaysUseType As String
	Private mAssumedTotNitrogen As Single
	Private mVegUptake As Single
	Private mAcceptedPctNitrateReduction As Single
	Private mFdArea As Single
	Private mAcresAvailable As Single
	Private mTotalAcresAvailable As Single
	Private mTotalFlow As Single
	Private mNitrogenRemaining As Single
	Private mAf As Single
	Private mLf As Single
	Private mDf As Single
	Private mNo3N As Single
	Private mAt As Single
	Private mMaxFlow As Single
	Private mMaxFloorArea As Single
	Private mMaxNumPeople As Integer

	Public Sub New(ByVal systemNameValue As String, ByVal fdAreaValue As Single, ByVal numberofPeopleValue As Single, ByVal gallonsPerPersonValue As Single, ByVal gallonsPerSqFtValue As Single, ByVal totalUnitsValue As Single, ByVal gallonsPerUnitValue As Single, ByVal numberofDwellingUnitsValue As Single, ByVal acceptedPctNitrateReductionValue As Single, ByVal vegupValue As Single, ByVal assumedTotalNitrogenConcentrationValue As Single, ByVal avgNumberDaysUseValue As Single, ByVal avgNumDaysUseTypeValue As String)

		SystemName = systemNameValue
		FdArea = fdAreaValue
		People = numberofPeopleValue
		PeopleFlow = gallonsPerPersonValue
		SquareFeetFlow = gallonsPerSqFtValue
		Units = totalUnitsValue
		UnitsFlow = gallonsPerUnitValue
		DwellingUnits = numberofDwellingUnitsValue
		AcceptedPctNitrateReduction = acceptedPctNitrateReductionValue
		VegUptake = vegupValue
		AssumedTotNitrogen = assumedTotalNitrogenConcentrationValue
		AvgDaysUse = avgNumberDaysUseValue
		AvgDaysUseType = avgNumDaysUseTypeValue

	End Sub

	Public Property SystemName() As String
		Get
			Return mSystemName
		End Get
		Set(ByVal Value As String)
			mSystemName = Value
		End Set
	End Property

	''' <summary>
	''' The Object properties convert on assignment into their Single fields. AvgDaysUseType goes
	''' into a String field and MaxNumPeople into an Integer field.
	''' </summary>
	Public Property SquareFeet() As Object
		Get
			Return mSquareFeet
		End Get
		Set(ByVal Value As Object)
			mSquareFeet = Value
		End Set
	End Property

	Public Property SquareFeetFlow() As Object
		Get
			Return mSquareFeetFlow
		End Get
		Set(ByVal Value As Object)
			mSquareFeetFlow = Value
		End Set
	End Property

	Public Property People() As Object
		Get
			Return mPeople
		End Get
		Set(ByVal Value As Object)
			mPeople = Value
		End Set
	End Property

	Public Property PeopleFlow() As Object
		Get
			Return mPeopleFlow
		End Get
		Set(ByVal Value As Object)
			mPeopleFlow = Value
		End Set
	End Property

	Public Property Units() As Object
		Get
			Return mUnits
		End Get
		Set(ByVal Value As Object)
			mUnits = Value
		End Set
	End Property

	Public Property UnitsFlow() As Object
		Get
			Return mUnitsFlow
		End Get
		Set(ByVal Value As Object)
			mUnitsFlow = Value
		End Set
	End Property

	Public Property DwellingUnits() As Object
		Get
			Return mDwellingUnits
		End Get
		Set(ByVal Value As Object)
			mDwellingUnits = Value
		End Set
	End Property

	Public Property AvgDaysUse() As Object
		Get
			Return mAvgDaysUse
		End Get
		Set(ByVal Value As Object)
			mAvgDaysUse = Value
		End Set
	End Property

	Public Property AvgDaysUseType() As Object
		Get
			Return mAvgDaysUseType
		End Get
		Set(ByVal Value As Object)
			mAvgDaysUseType = Value
		End Set
	End Property

	Public Property AssumedTotNitrogen() As Object
		Get
			Return mAssumedTotNitrogen
		End Get
		Set(ByVal Value As Object)
			mAssumedTotNitrogen = Value
		End Set
	End Property

	Public Property VegUptake() As Object
		Get
			Return mVegUptake
		End Get
		Set(ByVal Value As Object)
			mVegUptake = Value
		End Set
	End Property

	Public Property AcceptedPctNitrateReduction() As Object
		Get
			Return mAcceptedPctNitrateReduction
		End Get
		Set(ByVal Value As Object)
			mAcceptedPctNitrateReduction = Value
		End Set
	End Property

	Public Property FdArea() As Object
		Get
			Return mFdArea
		End Get
		Set(ByVal Value As Object)
			mFdArea = Value
		End Set
	End Property

	''' <summary>
	''' The value is stored in a Single, so reading it returns that number converted to a String.
	''' </summary>
	Public Property AcresAvailable() As String
		Get
			Return mAcresAvailable
		End Get
		Set(ByVal Value As String)
			mAcresAvailable = Value
		End Set
	End Property

	Public Property TotalAcresAvailable() As String
		Get
			Return mTotalAcresAvailable
		End Get
		Set(ByVal Value As String)
			mTotalAcresAvailable = Value
		End Set
	End Property

	Public Property TotalFlow() As Object
		Get
			Return mTotalFlow
		End Get
		Set(ByVal Value As Object)
			mTotalFlow = Value
		End Set
	End Property

	Public Property NitrogenRemaining() As Object
		Get
			Return mNitrogenRemaining
		End Get
		Set(ByVal Value As Object)
			mNitrogenRemaining = Value
		End Set
	End Property

	Property Af() As Object
		Get
			Return mAf
		End Get
		Set(ByVal Value As Object)
			mAf = Value
		End Set
	End Property

	Property Lf() As Object
		Get
			Return mLf
		End Get
		Set(ByVal Value As Object)
			mLf = Value
		End Set
	End Property

	Property Df() As Object
		Get
			Return mDf
		End Get
		Set(ByVal Value As Object)
			mDf = Value
		End Set
	End Property

	Property No3N() As Object
		Get
			Return mNo3N
		End Get
		Set(ByVal Value As Object)
			mNo3N = Value
		End Set
	End Property

	Property At() As Object
		Get
			Return mAt
		End Get
		Set(ByVal Value As Object)
			mAt = Value
		End Set
	End Property

	Public Property MaxFlow() As Object
		Get
			Return mMaxFlow
		End Get
		Set(ByVal Value As Object)
			mMaxFlow = Value
		End Set
	End Property

	Public Property MaxFloorArea() As Object
		Get
			Return mMaxFloorArea
		End Get
		Set(ByVal Value As Object)
			mMaxFloorArea = Value
		End Set
	End Property

	Public Property MaxNumPeople() As Object
		Get
			Return mMaxNumPeople
		End Get
		Set(ByVal Value As Object)
			mMaxNumPeople = Value
		End Set
	End Property

	Public Sub DetermReqAcres(ByVal totalSqFtValue As Single, ByVal nitrateStandardToBeMetValue As Single)

		'Send Values for square footage and desired nitrate stanrd back to class

		SquareFeet = totalSqFtValue
		' CalcAt divides by No3N.
		No3N = nitrateStandardToBeMetValue

		'Send the results of private variables back to class
		TotalFlow = CalcTotalFlow()
		' The order is fixed. Af must exist before Lf and Df divide by it, and At needs all three.
		Af = CalcAf()
		Lf = CalcLf()
		Df = CalcDf()
		At = CalcAt()

		' Rounds up to hundredths unless the excess is under 0.001. For example, 2.341 becomes
		' 2.35, but 2.3405 becomes 2.34.
		At = Int(At * 100 + 0.9) / 100 'This bumps up the At value

	End Sub

	''' <summary>
	''' Returns the rounded acres needed for the dwelling units only, without touching Af, Lf, Df or
	''' At.
	''' </summary>
	Public Function DetermReqAcres() As Object

		'This Function is for use in Det maxflow i.e house

		Dim dResTotalFlow As Single
		Dim dResAf As Single
		Dim dResDf As Single
		Dim dResLf As Single
		Dim dResAt As Single

		'Send Values for square footage and desired nitrate stanrd back to class
		dResTotalFlow = CSng(DwellingUnits * 262.5)

		'Send the results of private variables back to class
		dResAf = CalcAf(dResTotalFlow)
		' This overload also overwrites NitrogenRemaining, with the same value the no-argument
		' CalcLf computes.
		dResLf = CalcLf(dResTotalFlow, 7, dResAf)
		dResDf = CalcDf(dResTotalFlow, 7, dResAf)
		' This still reads No3N from the instance, so No3N must be set before DetermReqAcres()
		' runs.
		dResAt = CalcAt(dResAf, dResLf, dResDf)

		dResAt = (Int((dResAt * 100 + 0.9)) / 100) 'This bumps up the At value

		Return dResAt

	End Function

	Public Sub DetermMaxFloorArea(ByVal acresAvailableValue As Single, ByVal nitrateStandardToBeMetValue As Single)

		'If the user would like to know the maximum amount of floor area given other components of system and a parcel of a knwon size
		'this function is for you!

		AcresAvailable = acresAvailableValue
		No3N = nitrateStandardToBeMetValue

		DetermMaxFlow() 'Calculates the maximum flow for the parcel and nitrate standard

		' Whatever is left of MaxFlow after people and units is flow that floor area may use.
		MaxFlowFloor = CSng(MaxFlow - (People * PeopleFlow) - (Units * UnitsFlow)) 'Maximum Flow associated with the floor area

		MaxFloorArea = (MaxFlowFloor / SquareFeetFlow) 'Gets the Maximum Floor Area

	End Sub

	Public Sub DetermMaxNumPeople(ByVal totalSqFtValue As Single, ByVal acresAvailableValue As Single, ByVal nitrateStandardToBeMetValue As Single)

		'If the user would like to know the maximum amount of people given other components of system and a parcel of a knwon size
		'this function is for you!

		SquareFeet = totalSqFtValue
		AcresAvailable = acresAvailableValue
		No3N = nitrateStandardToBeMetValue

		DetermMaxFlow() 'Calculate the maximum flow

		' Whatever is left of MaxFlow after floor area and units is flow that people may use.
		MaxFlowPeople = CSng(MaxFlow - (SquareFeet * SquareFeetFlow) - (Units * UnitsFlow)) 'Get the maximum flow associated with the number of people

		' Int floors the result, so a partial person is dropped, and a negative result rounds
		' further down.
		MaxNumPeople = Int(MaxFlowPeople / PeopleFlow) 'Get the maximum number of people

	End Sub

	''' <summary>
	''' Relies on AcresAvailable and No3N having been set already, as DetermMaxFloorArea does before
	''' calling it.
	''' </summary>
	Public Sub DetermMaxFlow()

		' This must come before CalcAf, CalcLf and CalcDf, because each of them branches on
		' TotalFlow = 1. It makes At the acres needed per single unit of flow.
		TotalFlow = 1
		'Send the the resuts of the internal values to class
		Af = CalcAf()
		Lf = CalcLf()
		Df = CalcDf()
		At = CalcAt()

		If Val(DwellingUnits) <> 0 Then

			' If the dwellings need more than the parcel, this goes negative, and so do MaxFlow
			' and the maximums derived from it.
			TotalAcresAvailable = AcresAvailable - DetermReqAcres() 'Because the user will have already had declared a number of people the max flow may not be the entire parcel
			'It must be the entire parcel less what is need to support the homes.

		ElseIf Val(DwellingUnits) = 0 Then

			TotalAcresAvailable = AcresAvailable

		End If

		' At is acres per unit of flow, so this gives flow. For example, 10 acres less 2 for the
		' dwellings, with At 0.02, gives a MaxFlow of 400.
		MaxFlow = TotalAcresAvailable / At

	End Sub

	''' <summary>
	''' This does the same as DetermMaxFlow(), but sets AcresAvailable and No3N itself first.
	''' </summary>
	Public Sub DetermMaxFlow(ByVal acresAvailableValue As Single, ByVal nitrateStandardToBeMetValue As Single)

		AcresAvailable = acresAvailableValue
		No3N = nitrateStandardToBeMetValue

		TotalFlow = 1
		'Send the the resuts of the internal values to class
		Af = CalcAf()
		Lf = CalcLf()
		Df = CalcDf()
		At = CalcAt()

		If Val(DwellingUnits) <> 0 Then

			TotalAcresAvailable = AcresAvailable - DetermReqAcres() 'Because the user will have already had declared a number of people the max flow may not be the entire parcel
			'It must be the entire parcel less what is need to support the homes.

		ElseIf Val(DwellingUnits) = 0 Then

			TotalAcresAvailable = AcresAvailable

		End If

		MaxFlow = TotalAcresAvailable / At

	End Sub

	Public Sub DetermNitrate(ByVal totalSqFtValue As Single, ByVal acresAvailableValue As Single)

		'Send Values for square footage and available acres back to class

		SquareFeet = totalSqFtValue
		AcresAvailable = acresAvailableValue

		'Send the results of private variables back to class
		TotalFlow = CalcTotalFlow()
		Af = CalcAf()
		Lf = CalcLf()
		Df = CalcDf()
		' No3N here is an output, computed from the given acreage. In the other methods it is the
		' input standard.
		No3N = CalcNo3N()

	End Sub


	Private Function CalcTotalFlow()

		Return (People * PeopleFlow) + (SquareFeet * SquareFeetFlow) + (Units * UnitsFlow)

	End Function

	Private Function CalcAf() As Object

		' A TotalFlow of exactly 1 marks the per-unit-flow pass set by DetermMaxFlow. That pass
		' leaves dwelling-unit flow out, so At becomes the acres needed per unit of flow. Any
		' other value takes the Else branch, which adds DwellingUnits * 262.5 on top of the
		' modelled flow.
		If TotalFlow = 1 Then

			Return (FdArea * TotalFlow * 0.00000929 * 4)

		Else

			Return (FdArea * (TotalFlow + (DwellingUnits * 262.5)) * 0.00000929 * 4)

		End If

	End Function

	Private Function CalcAf(ByVal ResTotalFlow As Single) As Object

		'For the function to calculate the maximum flow for the dwelling

		Return (FdArea * ResTotalFlow * 0.00000929 * 4)

	End Function

	Private Function CalcLf() As Object

		Select Case SystemName
			Case ("Pressure Dosing")
				' Pressure Dosing subtracts both percentages together, while other systems apply
				' them one after the other. For example, 25 and 20 give 0.55 here and 0.6 below.
				NitrogenRemaining = (100 - (AcceptedPctNitrateReduction + VegUptake)) / 100
			Case Else
				NitrogenRemaining = (100 - AcceptedPctNitrateReduction) / 100
				NitrogenRemaining = NitrogenRemaining * (1 - (VegUptake / 100))
		End Select

		If TotalFlow = 1 Then

			Select Case AvgDaysUseType
				Case "Week"
					' AvgDaysUse * 52 + 1 turns days per week into days per year. For example, 7
					' gives 365.
					Return (AssumedTotNitrogen * 3.785 * 0.000001 * TotalFlow * ((AvgDaysUse * 52) + 1)) / Af * NitrogenRemaining
				Case "Year"
					Return (AssumedTotNitrogen * 3.785 * 0.000001 * TotalFlow * AvgDaysUse) / Af * NitrogenRemaining
				' Any type other than "Week" or "Year" falls through and returns Nothing. The same
				' happens in CalcDf.
				Case Else
			End Select

		Else

			Select Case AvgDaysUseType
				Case "Week"
					Return (AssumedTotNitrogen * 3.785 * 0.000001 * ((TotalFlow * ((AvgDaysUse * 52) + 1)) + (DwellingUnits * 262.5 * 365))) / Af * NitrogenRemaining
				Case "Year"
					Return (AssumedTotNitrogen * 3.785 * 0.000001 * ((TotalFlow * AvgDaysUse) + (DwellingUnits * 262.5 * 365))) / Af * NitrogenRemaining
				Case Else
			End Select

		End If

	End Function

	Private Function CalcLf(ByVal ResTotalFlow As Single, ByVal ResAvgDaysUse As Single, ByVal ResAf As Single) As Object

		Select Case SystemName
			Case ("Pressure Dosing")
				NitrogenRemaining = (100 - (AcceptedPctNitrateReduction + VegUptake)) / 100
			Case Else
				NitrogenRemaining = (100 - AcceptedPctNitrateReduction) / 100
				NitrogenRemaining = NitrogenRemaining * (1 - (VegUptake / 100))
		End Select

		Return (AssumedTotNitrogen * 3.785 * 0.000001 * ResTotalFlow * ((ResAvgDaysUse * 52) + 1)) / ResAf * NitrogenRemaining

	End Function

	Private Function CalcDf() As Object

		If TotalFlow = 1 Then

			Select Case AvgDaysUseType
				Case "Week"
					Return (((TotalFlow * ((AvgDaysUse * 52) + 1)) * 3785) / Af * 0.00000001 * 1) + 50.8
				Case "Year"
					Return (((TotalFlow * AvgDaysUse) * 3785) / Af * 0.00000001 * 1) + 50.8
				Case Else
			End Select

		Else

			Select Case AvgDaysUseType
				Case "Week"
					Return (((((TotalFlow * ((AvgDaysUse * 52) + 1)) + ((DwellingUnits * 262.5) * 365)) * 3785) / Af * 0.00000001 * 1) + 50.8)
				Case "Year"
					Return (((((TotalFlow * AvgDaysUse) + ((DwellingUnits * 262.5) * 365)) * 3785) / Af * 0.00000001 * 1) + 50.8)
				Case Else
			End Select

		End If

	End Function

	Private Function CalcDf(ByVal ResTotalFlow As Single, ByVal ResAvgDaysUse As Single, ByVal ResAf As Single) As Object

		Return (((ResTotalFlow * ((ResAvgDaysUse * 52) + 1)) * 3785) / ResAf * 0.00000001 * 1) + 50.8

	End Function

	Private Function CalcAt() As Object

		Return (Af + (((10 * Lf / No3N) - Df) * Af / 50.8)) * 2.471

	End Function

	''' <summary>
	''' No3N is used here in the same way as in the no-argument CalcAt.
	''' </summary>
	Private Function CalcAt(ByVal ResAf As Single, ByVal ResLf As Single, ByVal ResDF As Single) As Object

		Return (ResAf + (((((10 * ResLf / No3N) - ResDF) * ResAf) / 50.8))) * 2.471

	End Function

	Private Function CalcNo3N() As Object

		' This is CalcAt solved for No3N, and dividing by 2.471 undoes the factor CalcAt applies.
		' The result is rounded up to hundredths in the same way as At.
		Return (Int(((10 * Lf) / ((((AcresAvailable / 2.471) - Af) * 50.8 / Af) + Df)) * 100 + 0.9)) / 100

	End Function

End Class
