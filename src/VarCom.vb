''' <summary>
''' Gives all code in the project one shared, changeable copy of these values through public module
''' fields, with no constructor or checks; each field keeps its type's default until other code
''' assigns it.
''' </summary>
Module VarCom

	Public WarningLowHumidity As Boolean = False
	Public ProcessAirFlow As Integer
	Public ReactivationAirFlow As Integer
	Public PurgeAirFlow As Integer
	Public TotalPowerSupply As Decimal
	Public ReactvationPowerSupply As Decimal
	Public ReactivationPowerSteam As Decimal
	Public ReactivationFlowSteam As Decimal
	Public ReactivationFlowGas As Decimal
	''' <summary>
	''' These String fields start as Nothing, so code that reads them before any assignment must
	''' handle a null reference.
	''' </summary>
	Public PowerSupply As String
	Public SoundPressure As String
	Public StaticPressProcess As String
	Public StaticPressRegen As String
	Public Dimension As String
	Public Weight As String
	Public InletPro As String
	Public OutletPro As String
	Public InletRig As String
	Public OutletRig As String
	Public RotorDiameter As Integer
	Public RotorTickness As Integer
	Public RotorSpeed As Integer
	Public MaxTempReact As Integer
	Public AutoRPHRotor As Boolean
	Public OutPurgeInRig As Boolean
	Public SectorDegreePro As Integer
	Public SectorDegreeRig As Integer
	Public SectorDegreePurge As Integer
	Public Coil_L As Integer
	Public Coil_T As Integer
	Public Coil_R As Integer
	Public Coil_NC As Integer
	Public Coil_P As Integer
	Public Item As Integer

End Module
