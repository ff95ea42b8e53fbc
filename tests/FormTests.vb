Option Strict Off
Option Explicit On

Imports Project1
Imports Xunit

' Drives the real form as a user does, through the library stand-in in stubs/.
Public Class FormTests
	''' <summary>
	''' Builds the usual opened form: option index 1 selects simulation, since only simulated
	''' instruments are ever found, and model index 0 (JSR_MODEL_ANY) opens four channels: PRC50,
	''' DPR500 twice and DPR300.
	''' </summary>
	Private Shared Function Opened(ByVal ModelIndex As Integer) As JSR_Simple_ActiveX
		Dim f As New JSR_Simple_ActiveX
		f.Show()
		f.Options.SelectedIndex = 1
		f.Model.SelectedIndex = ModelIndex
		f.OpenButton.PerformClick()
		Return f
	End Function

	''' <summary>
	''' Selects a property by its text; a name that is not listed gives index -1, which leaves
	''' nothing selected.
	''' </summary>
	Private Shared Sub Pick(ByVal f As JSR_Simple_ActiveX, ByVal Name As String)
		f.PropertyList.SelectedIndex = f.PropertyList.Items.IndexOf(Name)
	End Sub

	''' <summary>
	''' Types the value the way a user would and clicks Set, so the text goes through the form's own
	''' parsing.
	''' </summary>
	Private Shared Sub SetTo(ByVal f As JSR_Simple_ActiveX, ByVal Text As String)
		f.NewValue.Text = Text
		f.SetButton.PerformClick()
	End Sub

	<Fact> Public Sub StartShowsOnlyOpenEnabled()
		Using f As New JSR_Simple_ActiveX
			f.Show()
			Assert.Equal("JSR_LIB_OPTION_DEFAULT", f.Options.Text)
			Assert.Equal("JSR_MODEL_ANY", f.Model.Text)
			Assert.True(f.OpenButton.Enabled)
			Assert.False(f.CloseButton.Enabled Or f.GetButton.Enabled Or f.SetButton.Enabled Or f.NewValue.Enabled Or f.PropertyList.Enabled Or f.ChannelList.Enabled)
			Assert.Equal("", f.ErrorStatus.Text & f.PropertyName.Text & f.PropertyValue.Text)
		End Using
	End Sub

	''' <summary>
	''' Each channel name is the model name with its "JSR_MODEL_" prefix cut off, then " channel "
	''' and the channel's index, so the DPR500 gives two entries.
	''' </summary>
	<Fact> Public Sub OpenListsEachChannelAndShowsTheFirstProperty()
		Using f As JSR_Simple_ActiveX = Opened(0)
			Assert.Equal({"PRC50 channel 0", "DPR500 channel 0", "DPR500 channel 1", "DPR300 channel 0"}, f.ChannelList.Items.Cast(Of String)())
			Assert.Equal(0, f.ChannelList.SelectedIndex)
			Assert.Equal("JSR_PROPERTY_NAME", f.PropertyList.Text)
			' Attribute 3 is read and write, shown as "RW", and the value is the default name
			' given to the first channel.
			Assert.Equal("Name string RW PRC50 channel 0", String.Join(" ", f.PropertyName.Text, f.PropertyType.Text, f.PropertyAttrib.Text, f.PropertyValue.Text))
			Assert.Equal("No error.", f.ErrorStatus.Text)
			Assert.False(f.OpenButton.Enabled)
			Assert.True(f.CloseButton.Enabled)
		End Using
	End Sub

	''' <summary>
	''' With the default option and no model chosen, nothing is found, so the status is
	''' JSR_STATUS_NO_INSTRUMENT and the channel list stays empty.
	''' </summary>
	<Fact> Public Sub OpenWithoutAnInstrumentSaysSoAndStaysClosed()
		Using f As New JSR_Simple_ActiveX
			f.Show()
			f.OpenButton.PerformClick()
			Assert.Equal("No instrument was found.", f.ErrorStatus.Text)
			Assert.Empty(f.ChannelList.Items)
			Assert.True(f.OpenButton.Enabled)
		End Using
	End Sub

	' The laboratory-mode gain trim (ID 3) and, on the DPR300, the damping (ID 7) are left out.
	<Fact> Public Sub SelectingAChannelListsItsPropertiesEachWithItsOwnID()
		Using f As JSR_Simple_ActiveX = Opened(0)
			' Row 2 is selected before the channel changes, so the test also checks that a channel
			' switch shows the Name property of the new channel again.
			f.PropertyList.SelectedIndex = 2
			f.ChannelList.SelectedIndex = 3
			Assert.Equal({"JSR_PROPERTY_NAME", "JSR_PROPERTY_GAIN", "JSR_PROPERTY_ENERGY", "JSR_PROPERTY_PULSER_ENABLE", "JSR_PROPERTY_PULSE_VOLTAGE"}, f.PropertyList.Items.Cast(Of String)())
			Assert.Equal("DPR300 channel 0", f.PropertyValue.Text)
			' On the DPR300 list, row 2 is energy (ID 4), not gain trim (ID 3), so the display
			' name proves that the row maps to its own ID rather than to its position.
			f.PropertyList.SelectedIndex = 2
			Assert.Equal("Pulse Energy", f.PropertyName.Text)
		End Using
	End Sub

	<Fact> Public Sub SelectingAPropertyShowsItsDetailsAndChoices()
		Using f As JSR_Simple_ActiveX = Opened(0)
			Pick(f, "JSR_PROPERTY_ENERGY")
			' Energy defaults to 1, which is "Medium"; its attribute 35 is shown as "RW", and the
			' choices run over the minimum 0 to the maximum 3.
			Assert.Equal("int32 enum RW 1 - Medium", String.Join(" ", f.PropertyType.Text, f.PropertyAttrib.Text, f.PropertyValue.Text))
			Assert.Equal({"0 - Low", "1 - Medium", "2 - High", "3 - Maximum"}, f.NewValue.Items.Cast(Of String)())
			Assert.True(f.SetButton.Enabled)
			Pick(f, "JSR_PROPERTY_PULSE_VOLTAGE")
			' Attribute 13 gives "RVI" and no write bit; the voltage is derived as 100 * (energy 1
			' + 1) * pulser 1 = 200.
			Assert.Equal("RVI 200 V", f.PropertyAttrib.Text & " " & f.PropertyValue.Text)
			Assert.False(f.SetButton.Enabled Or f.NewValue.Enabled)
			Assert.True(f.GetButton.Enabled)
		End Using
	End Sub

	<Fact> Public Sub SetWritesEachKindOfValueAndReadsItBack()
		Using f As JSR_Simple_ActiveX = Opened(0)
			' No property was picked, so this writes to Name, the property still selected after
			' Open.
			SetTo(f, "Probe A")
			Assert.Equal("Probe A", f.PropertyValue.Text)
			Pick(f, "JSR_PROPERTY_GAIN")
			SetTo(f, "35.5")
			Assert.Equal("35.5 dB", f.PropertyValue.Text)
			' A successful Set empties the entry box and reports no error.
			Assert.Equal("", f.NewValue.Text)
			Assert.Equal("No error.", f.ErrorStatus.Text)
			Pick(f, "JSR_PROPERTY_ENERGY")
			SetTo(f, "2")
			Assert.Equal("2 - High", f.PropertyValue.Text)
			' Choosing an item from the list sets the value as well as typed text does.
			f.NewValue.SelectedIndex = 3
			f.SetButton.PerformClick()
			Assert.Equal("3 - Maximum", f.PropertyValue.Text)
			Pick(f, "JSR_PROPERTY_PULSER_ENABLE")
			f.NewValue.SelectedIndex = 0
			f.SetButton.PerformClick()
			Assert.Equal("0 - Off", f.PropertyValue.Text)
			Pick(f, "JSR_PROPERTY_PULSE_VOLTAGE")
			' With the pulser off, the voltage is 100 * (3 + 1) * 0 = 0, even though energy is now
			' 3.
			Assert.Equal("0 V", f.PropertyValue.Text)
		End Using
	End Sub

	<Fact> Public Sub FailedSetKeepsTheTextUntilGet()
		Using f As JSR_Simple_ActiveX = Opened(0)
			Pick(f, "JSR_PROPERTY_GAIN")
			' 70 is above the gain maximum of 60, so the store is refused and the typed text stays
			' in the box.
			SetTo(f, "70")
			Assert.Equal("The value is out of range.", f.ErrorStatus.Text)
			Assert.Equal("70", f.NewValue.Text)
			Pick(f, "JSR_PROPERTY_ENERGY")
			' Both 40000 and 9 are above the energy maximum of 3, so neither is accepted.
			SetTo(f, "40000")
			Assert.Equal("The value is out of range.", f.ErrorStatus.Text)
			SetTo(f, "9")
			Assert.Equal("The value is out of range.", f.ErrorStatus.Text)
			Assert.Equal("1 - Medium", f.PropertyValue.Text)
			' Non-numeric text is also left in the box so that the user can correct it.
			SetTo(f, "high")
			Assert.Equal("high", f.NewValue.Text)
			' Get clears both the entry box and the status, then shows the value again, which is
			' unchanged at 1.
			f.GetButton.PerformClick()
			Assert.Equal("", f.NewValue.Text & f.ErrorStatus.Text)
			Assert.Equal("1 - Medium", f.PropertyValue.Text)
		End Using
	End Sub

	<Fact> Public Sub CloseClearsTheFormAndOpenWorksAgain()
		Using f As JSR_Simple_ActiveX = Opened(0)
			' Close empties both lists and every field, and it leaves Open as the only enabled
			' control.
			f.CloseButton.PerformClick()
			Assert.Empty(f.ChannelList.Items)
			Assert.Empty(f.PropertyList.Items)
			Assert.Equal("", f.ErrorStatus.Text & f.PropertyName.Text & f.PropertyType.Text & f.PropertyAttrib.Text & f.PropertyValue.Text)
			Assert.True(f.OpenButton.Enabled)
			Assert.False(f.CloseButton.Enabled Or f.GetButton.Enabled Or f.SetButton.Enabled Or f.NewValue.Enabled Or f.PropertyList.Enabled Or f.ChannelList.Enabled)
			' Model index 3 opens only the DPR300, with none of the earlier channels left behind.
			f.Model.SelectedIndex = 3
			f.OpenButton.PerformClick()
			Assert.Equal({"DPR300 channel 0"}, f.ChannelList.Items.Cast(Of String)())
		End Using
	End Sub
End Class
