' Stand-in for the pulser/receiver library JSR_SIMPLE_ACTIVEXLib, a vendor's ActiveX control that
' drives the instrument, a device that is not here. No instrument is ever found attached; with
' JSR_LIB_OPTION_SIMULATE it opens simulated instruments whose channels keep their properties in
' memory.
Option Strict Off
Option Explicit On

Namespace JSR_SIMPLE_ACTIVEXLib
	Public Enum JSR_LibOptionEnum
		JSR_LIB_OPTION_DEFAULT
		JSR_LIB_OPTION_SIMULATE
	End Enum

	Public Enum JSR_ModelEnum
		JSR_MODEL_ANY = 1
		JSR_MODEL_PRC50
		JSR_MODEL_DPR500
		JSR_MODEL_DPR300
	End Enum

	Public Enum JSR_PropertyIDEnum
		JSR_PROPERTY_NAME = 1
		JSR_PROPERTY_GAIN
		JSR_PROPERTY_GAIN_TRIM
		JSR_PROPERTY_ENERGY
		JSR_PROPERTY_PULSER_ENABLE
		JSR_PROPERTY_PULSE_VOLTAGE
		JSR_PROPERTY_DAMPING
		JSR_NUM_PROPERTIES
	End Enum

	Public Enum JSR_TypeEnum
		JSR_TYPE_ERROR
		JSR_TYPE_STRING
		JSR_TYPE_DOUBLE
		JSR_TYPE_INT32Enum
		JSR_TYPE_INT32_FLAG
	End Enum

	<Flags()> Public Enum JSR_AttribEnum
		JSR_ATTRIB_READ = 1
		JSR_ATTRIB_WRITE = 2
		JSR_ATTRIB_VOLATILE = 4
		JSR_ATTRIB_IDLE_UPDATED = 8
		JSR_ATTRIB_LABORATORY_MODE = 16
		JSR_ATTRIB_ENUMERATED = 32
	End Enum

	Public Enum JSR_StatusEnum
		JSR_STATUS_OK
		JSR_STATUS_NO_INSTRUMENT
		JSR_STATUS_NOT_OPEN
		JSR_STATUS_INVALID_CHANNEL
		JSR_STATUS_INVALID_PROPERTY
		JSR_STATUS_READ_ONLY
		JSR_STATUS_OUT_OF_RANGE
	End Enum

	Public Class JSR_Simple
		Private Shared ReadOnly StatusText() As String = {"No error.", "No instrument was found.", "The library is not open.", "No such channel is open.", "The property is not available as this type on this channel.", "The property is read-only.", "The value is out of range."}
		Private Shared ReadOnly TypeNames() As String = {"error", "string", "double", "int32 enum", "int32 flag"}

		' The property table, indexed by property ID; ID 0 is unused.
		Private Shared ReadOnly Types() As JSR_TypeEnum = {JSR_TypeEnum.JSR_TYPE_ERROR, JSR_TypeEnum.JSR_TYPE_STRING, JSR_TypeEnum.JSR_TYPE_DOUBLE, JSR_TypeEnum.JSR_TYPE_DOUBLE, JSR_TypeEnum.JSR_TYPE_INT32Enum, JSR_TypeEnum.JSR_TYPE_INT32_FLAG, JSR_TypeEnum.JSR_TYPE_DOUBLE, JSR_TypeEnum.JSR_TYPE_DOUBLE}
		Private Shared ReadOnly Attribs() As JSR_AttribEnum = {0, 3, 3, 19, 35, 3, 13, 3}
		Private Shared ReadOnly DisplayNames() As String = {"", "Name", "Gain", "Gain Trim", "Pulse Energy", "Pulser", "Pulse Voltage", "Damping"}
		Private Shared ReadOnly Units() As String = {"", "", "dB", "dB", "", "", "V", "ohm"}
		Private Shared ReadOnly MinValues() As Double = {0, 0, 0, -1, 0, 0, 0, 25}
		Private Shared ReadOnly MaxValues() As Double = {0, 0, 60, 1, 3, 1, 400, 500}
		Private Shared ReadOnly Labels()() As String = {Nothing, Nothing, Nothing, Nothing, New String() {"Low", "Medium", "High", "Maximum"}, New String() {"Off", "On"}, Nothing, Nothing}
		Private Shared ReadOnly Defaults() As Object = {Nothing, "", 20.0, 0.0, 1, 1, Nothing, 50.0}

		' One entry a channel of the simulated instruments opened.
		Private ReadOnly Models As New List(Of JSR_ModelEnum)
		Private ReadOnly Values As New List(Of Object())

		Public ReadOnly Property LoadLibraryStatus As JSR_StatusEnum
		Public ReadOnly Property OpenLibraryStatus As JSR_StatusEnum = JSR_StatusEnum.JSR_STATUS_NOT_OPEN
		Public ReadOnly Property LastError As JSR_StatusEnum
		Public Property Channel As Integer

		Public ReadOnly Property ChannelCount As Integer
			Get
				Return Models.Count
			End Get
		End Property

		Public ReadOnly Property LastErrorString As String
			Get
				Return ErrorString(LastError)
			End Get
		End Property

		Public Function ErrorString(ByVal Status As JSR_StatusEnum) As String
			Return StatusText(Status)
		End Function

		' Opens the instruments found; a DPR500 has two channels, the other models one.
		Public Sub Open(ByVal Options As JSR_LibOptionEnum, ByVal Model As JSR_ModelEnum)
			Close()
			If Options = JSR_LibOptionEnum.JSR_LIB_OPTION_SIMULATE Then
				For Each m As JSR_ModelEnum In {JSR_ModelEnum.JSR_MODEL_PRC50, JSR_ModelEnum.JSR_MODEL_DPR500, JSR_ModelEnum.JSR_MODEL_DPR300}
					If Model = JSR_ModelEnum.JSR_MODEL_ANY Or Model = m Then
						For c As Integer = 0 To If(m = JSR_ModelEnum.JSR_MODEL_DPR500, 1, 0)
							Dim v() As Object = Defaults.Clone()
							v(JSR_PropertyIDEnum.JSR_PROPERTY_NAME) = Mid(m.ToString(), 11) & " channel " & c
							Models.Add(m)
							Values.Add(v)
						Next
					End If
				Next
			End If
			_OpenLibraryStatus = If(Models.Count = 0, JSR_StatusEnum.JSR_STATUS_NO_INSTRUMENT, JSR_StatusEnum.JSR_STATUS_OK)
			_LastError = _OpenLibraryStatus
		End Sub

		Public Sub Close()
			Models.Clear()
			Values.Clear()
			_OpenLibraryStatus = JSR_StatusEnum.JSR_STATUS_NOT_OPEN
			_LastError = JSR_StatusEnum.JSR_STATUS_OK
		End Sub

		Public Function PropertyInfoName(ByVal ID As JSR_PropertyIDEnum) As String
			Check(ID)
			Return ID.ToString()
		End Function

		Public Function PropertyInfoDisplayName(ByVal ID As JSR_PropertyIDEnum) As String
			Check(ID)
			Return DisplayNames(ID)
		End Function

		' The DPR300 has no damping setting.
		Public Function PropertyInfoDataType(ByVal ID As JSR_PropertyIDEnum) As JSR_TypeEnum
			Check(ID)
			If ID = JSR_PropertyIDEnum.JSR_PROPERTY_DAMPING And Models(Channel) = JSR_ModelEnum.JSR_MODEL_DPR300 Then Return JSR_TypeEnum.JSR_TYPE_ERROR
			Return Types(ID)
		End Function

		Public Function PropertyInfoDataTypeName(ByVal ID As JSR_PropertyIDEnum) As String
			Return TypeNames(PropertyInfoDataType(ID))
		End Function

		Public Function PropertyInfoAttribute(ByVal ID As JSR_PropertyIDEnum) As JSR_AttribEnum
			Check(ID)
			Return Attribs(ID)
		End Function

		Public Property PropertyString(ByVal ID As JSR_PropertyIDEnum) As String
			Get
				Return Value(ID, JSR_TypeEnum.JSR_TYPE_STRING)
			End Get
			Set(ByVal NewValue As String)
				Store(ID, NewValue, JSR_TypeEnum.JSR_TYPE_STRING)
			End Set
		End Property

		Public WriteOnly Property PropertyDouble(ByVal ID As JSR_PropertyIDEnum) As Double
			Set(ByVal NewValue As Double)
				Store(ID, NewValue, JSR_TypeEnum.JSR_TYPE_DOUBLE)
			End Set
		End Property

		Public Property PropertyInt32(ByVal ID As JSR_PropertyIDEnum) As Integer
			Get
				Return Value(ID, JSR_TypeEnum.JSR_TYPE_INT32Enum, JSR_TypeEnum.JSR_TYPE_INT32_FLAG)
			End Get
			Set(ByVal NewValue As Integer)
				Store(ID, NewValue, JSR_TypeEnum.JSR_TYPE_INT32Enum, JSR_TypeEnum.JSR_TYPE_INT32_FLAG)
			End Set
		End Property

		' The value as text: a double with its unit, an enum or flag value by its label.
		Public Function PropertyDisplayString(ByVal ID As JSR_PropertyIDEnum) As String
			Dim v As Object = Value(ID, JSR_TypeEnum.JSR_TYPE_STRING, JSR_TypeEnum.JSR_TYPE_DOUBLE, JSR_TypeEnum.JSR_TYPE_INT32Enum, JSR_TypeEnum.JSR_TYPE_INT32_FLAG)
			If Types(ID) = JSR_TypeEnum.JSR_TYPE_DOUBLE Then Return v & " " & Units(ID)
			If Labels(ID) IsNot Nothing Then Return Labels(ID)(v)
			Return v
		End Function

		Public Function FormatPropertyValueInt32(ByVal ID As JSR_PropertyIDEnum, ByVal Value As Integer) As String
			Check(ID, JSR_TypeEnum.JSR_TYPE_INT32Enum, JSR_TypeEnum.JSR_TYPE_INT32_FLAG)
			If Value < MinValues(ID) Or Value > MaxValues(ID) Then Fail(JSR_StatusEnum.JSR_STATUS_OUT_OF_RANGE)
			Return Labels(ID)(Value)
		End Function

		Public Function PropertyMinValueInt32(ByVal ID As JSR_PropertyIDEnum) As Integer
			Check(ID, JSR_TypeEnum.JSR_TYPE_INT32Enum, JSR_TypeEnum.JSR_TYPE_INT32_FLAG)
			Return MinValues(ID)
		End Function

		Public Function PropertyMaxValueInt32(ByVal ID As JSR_PropertyIDEnum) As Integer
			Check(ID, JSR_TypeEnum.JSR_TYPE_INT32Enum, JSR_TypeEnum.JSR_TYPE_INT32_FLAG)
			Return MaxValues(ID)
		End Function

		' Fails unless the selected channel is open and has the property as one of the types given
		' (any, where none is given); else clears LastError and gives the channel's values.
		Private Function Check(ByVal ID As JSR_PropertyIDEnum, ByVal ParamArray Allowed() As JSR_TypeEnum) As Object()
			If Models.Count = 0 Then Fail(JSR_StatusEnum.JSR_STATUS_NOT_OPEN)
			If Channel < 0 Or Channel >= Models.Count Then Fail(JSR_StatusEnum.JSR_STATUS_INVALID_CHANNEL)
			If ID < 1 Or ID >= JSR_PropertyIDEnum.JSR_NUM_PROPERTIES Then Fail(JSR_StatusEnum.JSR_STATUS_INVALID_PROPERTY)
			If Allowed.Length > 0 AndAlso Array.IndexOf(Allowed, PropertyInfoDataType(ID)) < 0 Then Fail(JSR_StatusEnum.JSR_STATUS_INVALID_PROPERTY)
			_LastError = JSR_StatusEnum.JSR_STATUS_OK
			Return Values(Channel)
		End Function

		' The pulse voltage is computed from the energy while the pulser is on.
		Private Function Value(ByVal ID As JSR_PropertyIDEnum, ByVal ParamArray Allowed() As JSR_TypeEnum) As Object
			Dim v() As Object = Check(ID, Allowed)
			If ID = JSR_PropertyIDEnum.JSR_PROPERTY_PULSE_VOLTAGE Then Return 100.0 * (v(JSR_PropertyIDEnum.JSR_PROPERTY_ENERGY) + 1) * v(JSR_PropertyIDEnum.JSR_PROPERTY_PULSER_ENABLE)
			Return v(ID)
		End Function

		Private Sub Store(ByVal ID As JSR_PropertyIDEnum, ByVal NewValue As Object, ByVal ParamArray Allowed() As JSR_TypeEnum)
			Dim v() As Object = Check(ID, Allowed)
			If (Attribs(ID) And JSR_AttribEnum.JSR_ATTRIB_WRITE) = 0 Then Fail(JSR_StatusEnum.JSR_STATUS_READ_ONLY)
			If TypeOf NewValue IsNot String AndAlso (NewValue < MinValues(ID) Or NewValue > MaxValues(ID)) Then Fail(JSR_StatusEnum.JSR_STATUS_OUT_OF_RANGE)
			v(ID) = NewValue
		End Sub

		Private Sub Fail(ByVal Status As JSR_StatusEnum)
			_LastError = Status
			Err.Raise(vbObjectError + Status, "JSR_Simple", ErrorString(Status))
		End Sub
	End Class
End Namespace
