' A Windows Forms front end for the JSR_Simple control lets a user browse and edit properties
' channel by channel. Open loads and opens the library, then lists each channel by name. Picking a
' channel lists its visible properties, and picking a property shows its metadata, attribute
' letters and value. The three Current* fields are set when a property is selected and are then
' read by SetButton_Click and Update_PropertyValue, so a property must be selected before either
' of them runs.
Option Strict Off
Option Explicit On

Imports JSR_SIMPLE_ACTIVEXLib
Friend Class JSR_Simple_ActiveX
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Every handler works through this one instance, which lives as long as the form.
	''' </summary>
	Dim ic As New JSR_Simple
	''' <summary>
	''' Holds the property ID taken from the selected item's data, not the list index.
	''' </summary>
	Dim CurrentProperty As JSR_PropertyIDEnum
	Dim CurrentPropertyType As JSR_TypeEnum
	Dim CurrentPropertyAttrib As JSR_AttribEnum
	
	Private Sub ChannelList_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChannelList.SelectedIndexChanged
		' The channel is set before any property query below is made.
		ic.Channel = ChannelList.SelectedIndex
		
		PropertyList.Items.Clear()
		' If a call fails, InfoName is set to "" and execution resumes at the next line, so a
		' property whose name lookup fails is left out of the list.
		On Error GoTo ErrorHandler
		Dim i As Object
		Dim Attrib As JSR_AttribEnum
		Dim DataType As JSR_TypeEnum
		Dim InfoName As Object
		i = 1
		' Property IDs are scanned from 1 up to, but not including, JSR_NUM_PROPERTIES.
		Do While (i < JSR_PropertyIDEnum.JSR_NUM_PROPERTIES)
			Attrib = ic.PropertyInfoAttribute(i)
			DataType = ic.PropertyInfoDataType(i)
			' And binds tighter than Or, so this reads as (Attrib And LABORATORY_MODE) Or
			' (DataType = ERROR); a property meeting either condition is skipped.
			If Attrib And JSR_AttribEnum.JSR_ATTRIB_LABORATORY_MODE Or DataType = JSR_TypeEnum.JSR_TYPE_ERROR Then
				
			Else
				InfoName = ic.PropertyInfoName(i)
				If (InfoName <> "") Then
					PropertyList.Items.Add(InfoName)
					' The item data holds the property ID, because skipped IDs make list positions
					' drift from IDs; if ID 3 is skipped, item 2 holds ID 4.
					Microsoft.VisualBasic.Compatibility.VB6.SetItemData(PropertyList, PropertyList.Items.Count - 1, i)
				End If
			End If
			i = i + 1
		Loop 
		GoTo ListFilled
ErrorHandler: 
		InfoName = ""
		Resume Next
ListFilled: 
		PropertyList.Enabled = True
		' Setting the index raises PropertyList_SelectedIndexChanged for the first listed
		' property.
		PropertyList.SelectedIndex = 0
		
	End Sub
	
	Private Sub CloseButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CloseButton.Click
		' The library is closed first; the control reset that follows matches the state Load sets
		' up.
		ic.Close()
		ChannelList.Items.Clear()
		PropertyList.Items.Clear()
		
		ErrorStatus.Text = ""
		PropertyName.Text = ""
		PropertyType.Text = ""
		PropertyValue.Text = ""
		OpenButton.Enabled = True
		CloseButton.Enabled = False
		SetButton.Enabled = False
		GetButton.Enabled = False
		NewValue.Enabled = False
		PropertyList.Enabled = False
		ChannelList.Enabled = False
		PropertyAttrib.Text = ""
	End Sub
	
	Private Sub JSR_Simple_ActiveX_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Options.SelectedIndex = 0
		Model.SelectedIndex = 0
		ChannelList.Items.Clear()
		PropertyList.Items.Clear()
		ErrorStatus.Text = ""
		PropertyName.Text = ""
		PropertyType.Text = ""
		PropertyAttrib.Text = ""
		PropertyValue.Text = ""
		NewValue.Text = ""
		'Initialize form
		CloseButton.Enabled = False
		SetButton.Enabled = False
		GetButton.Enabled = False
		PropertyValue.ReadOnly = True
		NewValue.Enabled = False
		PropertyList.Enabled = False
		ChannelList.Enabled = False
		On Error GoTo ErrorHandler
		' Errors here are resumed past, so a Close made while nothing is open does not stop the
		' form from loading.
		ic.Close()
		Exit Sub
ErrorHandler: 
		Resume Next
	End Sub
	
	Private Sub GetButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GetButton.Click
		' Re-running the selection handler rereads the metadata and the value, and it also clears
		' NewValue.
		PropertyList_SelectedIndexChanged(PropertyList, New System.EventArgs())
	End Sub
	
	Private Sub OpenButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpenButton.Click
		
		If Options.SelectedIndex = -1 Or Model.SelectedIndex = -1 Then Exit Sub
		
		ic.Close()
		
		On Error GoTo ErrorHandler
		ChannelList.Items.Clear()
		
		' The option index is passed zero-based and the model index one-based, so the first model
		' entry sends 1.
		ic.Open(Options.SelectedIndex, Model.SelectedIndex + 1)
		ErrorStatus.Text = ic.ErrorString(ic.LoadLibraryStatus)
		' The load status is checked before the open status; a failure leaves its message shown
		' and Open still enabled.
		If (ic.LoadLibraryStatus <> JSR_StatusEnum.JSR_STATUS_OK) Then Exit Sub
		
		ErrorStatus.Text = ic.ErrorString(ic.OpenLibraryStatus)
		If (ic.OpenLibraryStatus <> JSR_StatusEnum.JSR_STATUS_OK) Then Exit Sub
		
		If ic.ChannelCount = 0 Then Exit Sub
		
		Dim i As Object
		i = 0
		' Each channel is selected in turn to read its name, so ic.Channel is put back to 0
		' afterwards.
		Do While (i < ic.ChannelCount)
			ic.Channel = i
			ChannelList.Items.Add(ic.PropertyString(JSR_PropertyIDEnum.JSR_PROPERTY_NAME))
			i = i + 1
		Loop 
		
		ic.Channel = 0
		' This raises ChannelList_SelectedIndexChanged, which fills the property list.
		ChannelList.SelectedIndex = 0
		GoTo Opened
ErrorHandler: 
		' Execution resumes after any failing line, so the run still reaches Opened and enables
		' the controls.
		Resume Next
Opened: 
		ErrorStatus.Text = ic.LastErrorString
		
		CloseButton.Enabled = True
		OpenButton.Enabled = False
		ChannelList.Enabled = True
	End Sub
	
	Private Sub PropertyList_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PropertyList.SelectedIndexChanged
		Dim Index As Object
		Dim PropertyId As Object
		Dim AttribText As Object
		Dim Name As String
		
		On Error GoTo ErrorHandler
		
		Index = PropertyList.SelectedIndex
		PropertyId = Microsoft.VisualBasic.Compatibility.VB6.GetItemData(PropertyList, Index)
		CurrentProperty = PropertyId
		PropertyName.Text = ic.PropertyInfoDisplayName(CurrentProperty)
		PropertyType.Text = ic.PropertyInfoDataTypeName(CurrentProperty)
		CurrentPropertyAttrib = ic.PropertyInfoAttribute(CurrentProperty)
		AttribText = ""
		NewValue.Text = ""
		NewValue.Items.Clear()
		ErrorStatus.Text = ""
		' The letters accumulate in a fixed order; for example, read, write and volatile bits give
		' "RWV".
		If (CurrentPropertyAttrib And JSR_AttribEnum.JSR_ATTRIB_READ) <> 0 Then
			AttribText = AttribText + "R"
			GetButton.Enabled = True
		Else
			GetButton.Enabled = False
		End If
		If (CurrentPropertyAttrib And JSR_AttribEnum.JSR_ATTRIB_WRITE) <> 0 Then
			AttribText = AttribText + "W"
			NewValue.Enabled = True
			SetButton.Enabled = True
		Else
			NewValue.Enabled = False
			SetButton.Enabled = False
		End If
		If (CurrentPropertyAttrib And JSR_AttribEnum.JSR_ATTRIB_VOLATILE) <> 0 Then
			AttribText = AttribText + "V"
		End If
		If (CurrentPropertyAttrib And JSR_AttribEnum.JSR_ATTRIB_IDLE_UPDATED) <> 0 Then
			AttribText = AttribText + "I"
		End If
		If (CurrentPropertyAttrib And JSR_AttribEnum.JSR_ATTRIB_LABORATORY_MODE) <> 0 Then
			AttribText = AttribText + "L"
		End If
		PropertyAttrib.Text = AttribText
		
		CurrentPropertyType = ic.PropertyInfoDataType(CurrentProperty)
		Update_PropertyValue()
		If (CurrentPropertyAttrib And JSR_AttribEnum.JSR_ATTRIB_WRITE) Then
			' As in the channel handler, And binds tighter than Or, so the attribute's ENUMERATED
			' bit alone is enough to build the list.
			If (CurrentPropertyType = JSR_TypeEnum.JSR_TYPE_INT32Enum Or CurrentPropertyType = JSR_TypeEnum.JSR_TYPE_INT32_FLAG) Or CurrentPropertyAttrib And JSR_AttribEnum.JSR_ATTRIB_ENUMERATED Then
				Dim EnumValue As Object
				Dim MaxEnumValue As Object
				EnumValue = ic.PropertyMinValueInt32(CurrentProperty)
				MaxEnumValue = ic.PropertyMaxValueInt32(CurrentProperty)
				' The loop always runs once and covers min..max inclusive; with min 0 and max 2 it
				' adds "0 - …", "1 - …" and "2 - …", each carrying its number as item data.
				Do 
					Name = EnumValue
					Name = Name & " - " & ic.FormatPropertyValueInt32(CurrentProperty, EnumValue)
					NewValue.Items.Add(Name)
					Microsoft.VisualBasic.Compatibility.VB6.SetItemData(NewValue, NewValue.Items.Count - 1, EnumValue)
					EnumValue = EnumValue + 1
				Loop While EnumValue <= MaxEnumValue
			End If
		End If
		
		Exit Sub
ErrorHandler: 
		' The library's last error is shown and execution resumes, so one failed query does not
		' stop the remaining updates.
		ErrorStatus.Text = ic.LastErrorString
		Resume Next
	End Sub
	
	Private Sub SetButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SetButton.Click
		Dim n As Object
		Dim NewValueEnum As Integer
		On Error GoTo ErrorHandler

		If CurrentPropertyType = JSR_TypeEnum.JSR_TYPE_DOUBLE Then
			Dim NewValueDouble As Double
			' Option Strict Off converts the text to Double implicitly; text that is not numeric
			' raises an error that goes to the handler.
			NewValueDouble = NewValue.Text
			ic.PropertyDouble(CurrentProperty) = NewValueDouble
		ElseIf CurrentPropertyType = JSR_TypeEnum.JSR_TYPE_STRING Then
			ic.PropertyString(CurrentProperty) = NewValue.Text
		Else
			' SelectedIndex is -1 when the user typed the value instead of picking an item, which
			' sends the text down the Else branch.
			n = NewValue.SelectedIndex
			If ((CurrentPropertyType = JSR_TypeEnum.JSR_TYPE_INT32Enum Or CurrentPropertyType = JSR_TypeEnum.JSR_TYPE_INT32_FLAG) Or CurrentPropertyAttrib And JSR_AttribEnum.JSR_ATTRIB_ENUMERATED) And (n >= 0) Then
				NewValueEnum = Microsoft.VisualBasic.Compatibility.VB6.GetItemData(NewValue, n)
				ic.PropertyInt32(CurrentProperty) = NewValueEnum
				' The NewValue ComboBox is an editable drop-down list,
				'so the user can manually enter a value.
			Else
				NewValueEnum = NewValue.Text
				ic.PropertyInt32(CurrentProperty) = NewValueEnum
			End If
		End If
		' The display is reread after the write, so it shows the value the library now reports.
		Update_PropertyValue()
		GoTo ValueSet
ErrorHandler: 
		' On failure the typed text is kept for correction, and the error's own text is shown,
		' also when the text could not be converted and the library was never called.
		ErrorStatus.Text = Err.Description
		Exit Sub
ValueSet: 
		' The input is cleared only after a successful write.
		NewValue.Text = ""
		ErrorStatus.Text = ic.LastErrorString
	End Sub
	
	Private Sub Update_PropertyValue()
		Dim Value As String
		If CurrentPropertyType = JSR_TypeEnum.JSR_TYPE_STRING Then
			Value = ic.PropertyString(CurrentProperty)
		Else
			' Enumerated integers are shown as "number - display string", such as "2 - …"; other
			' non-string types show only the display string.
			If (CurrentPropertyType = JSR_TypeEnum.JSR_TYPE_INT32Enum Or CurrentPropertyType = JSR_TypeEnum.JSR_TYPE_INT32_FLAG) Or CurrentPropertyAttrib And JSR_AttribEnum.JSR_ATTRIB_ENUMERATED Then
				Value = ic.PropertyInt32(CurrentProperty)
				Value = Value & " - " & ic.PropertyDisplayString(CurrentProperty)
			Else
				Value = ic.PropertyDisplayString(CurrentProperty)
			End If
		End If
		PropertyValue.Text = Value
	End Sub
End Class
