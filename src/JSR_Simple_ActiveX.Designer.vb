Option Strict Off
Option Explicit On

Imports JSR_SIMPLE_ACTIVEXLib
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class JSR_Simple_ActiveX
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents GetButton As System.Windows.Forms.Button
	Public WithEvents NewValue As System.Windows.Forms.ComboBox
	Public WithEvents SetButton As System.Windows.Forms.Button
	Public WithEvents PropertyValue As System.Windows.Forms.TextBox
	Public WithEvents PropertyList As System.Windows.Forms.ComboBox
	Public WithEvents CloseButton As System.Windows.Forms.Button
	Public WithEvents ChannelList As System.Windows.Forms.ListBox
	Public WithEvents Model As System.Windows.Forms.ComboBox
	Public WithEvents Options As System.Windows.Forms.ComboBox
	Public WithEvents OpenButton As System.Windows.Forms.Button
	Public WithEvents ErrorStatus As System.Windows.Forms.Label
	Public WithEvents NewValueLabel As System.Windows.Forms.Label
	Public WithEvents PropertyAttrib As System.Windows.Forms.Label
	Public WithEvents AttribLabel As System.Windows.Forms.Label
	Public WithEvents ValueLabel As System.Windows.Forms.Label
	Public WithEvents PropertyType As System.Windows.Forms.Label
	Public WithEvents PropertyTypeLabel As System.Windows.Forms.Label
	Public WithEvents PropertyNameLabel As System.Windows.Forms.Label
	Public WithEvents PropertyName As System.Windows.Forms.Label
	Public WithEvents PropertiesLabel As System.Windows.Forms.Label
	Public WithEvents ChannelListLabel As System.Windows.Forms.Label
	Public WithEvents ModelLabel As System.Windows.Forms.Label
	Public WithEvents OptionLabel As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(JSR_Simple_ActiveX))
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.GetButton = New System.Windows.Forms.Button
		Me.NewValue = New System.Windows.Forms.ComboBox
		Me.SetButton = New System.Windows.Forms.Button
		Me.PropertyValue = New System.Windows.Forms.TextBox
		Me.PropertyList = New System.Windows.Forms.ComboBox
		Me.CloseButton = New System.Windows.Forms.Button
		Me.ChannelList = New System.Windows.Forms.ListBox
		Me.Model = New System.Windows.Forms.ComboBox
		Me.Options = New System.Windows.Forms.ComboBox
		Me.OpenButton = New System.Windows.Forms.Button
		Me.ErrorStatus = New System.Windows.Forms.Label
		Me.NewValueLabel = New System.Windows.Forms.Label
		Me.PropertyAttrib = New System.Windows.Forms.Label
		Me.AttribLabel = New System.Windows.Forms.Label
		Me.ValueLabel = New System.Windows.Forms.Label
		Me.PropertyType = New System.Windows.Forms.Label
		Me.PropertyTypeLabel = New System.Windows.Forms.Label
		Me.PropertyNameLabel = New System.Windows.Forms.Label
		Me.PropertyName = New System.Windows.Forms.Label
		Me.PropertiesLabel = New System.Windows.Forms.Label
		Me.ChannelListLabel = New System.Windows.Forms.Label
		Me.ModelLabel = New System.Windows.Forms.Label
		Me.OptionLabel = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.ToolTip1.Active = True
		Me.Text = "JSR_Simple_ActiveX"
		Me.ClientSize = New System.Drawing.Size(304, 434)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
		Me.ControlBox = True
		Me.Enabled = True
		Me.KeyPreview = False
		Me.MaximizeBox = True
		Me.MinimizeBox = True
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = True
		Me.HelpButton = False
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Name = "JSR_Simple_ActiveX"
		Me.GetButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.GetButton.Text = "Get"
		Me.GetButton.Size = New System.Drawing.Size(33, 17)
		Me.GetButton.Location = New System.Drawing.Point(256, 328)
		Me.GetButton.TabIndex = 22
		Me.GetButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GetButton.BackColor = System.Drawing.SystemColors.Control
		Me.GetButton.CausesValidation = True
		Me.GetButton.Enabled = True
		Me.GetButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetButton.TabStop = True
		Me.GetButton.Name = "GetButton"
		Me.NewValue.Size = New System.Drawing.Size(241, 21)
		Me.NewValue.Location = New System.Drawing.Point(8, 368)
		Me.NewValue.TabIndex = 21
		Me.NewValue.Text = "Combo1"
		Me.NewValue.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.NewValue.BackColor = System.Drawing.SystemColors.Window
		Me.NewValue.CausesValidation = True
		Me.NewValue.Enabled = True
		Me.NewValue.ForeColor = System.Drawing.SystemColors.WindowText
		Me.NewValue.IntegralHeight = True
		Me.NewValue.Cursor = System.Windows.Forms.Cursors.Default
		Me.NewValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.NewValue.Sorted = False
		Me.NewValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
		Me.NewValue.TabStop = True
		Me.NewValue.Visible = True
		Me.NewValue.Name = "NewValue"
		Me.SetButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.SetButton.Text = "Set"
		Me.SetButton.Size = New System.Drawing.Size(33, 17)
		Me.SetButton.Location = New System.Drawing.Point(256, 368)
		Me.SetButton.TabIndex = 19
		Me.SetButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SetButton.BackColor = System.Drawing.SystemColors.Control
		Me.SetButton.CausesValidation = True
		Me.SetButton.Enabled = True
		Me.SetButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SetButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.SetButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SetButton.TabStop = True
		Me.SetButton.Name = "SetButton"
		Me.PropertyValue.AutoSize = False
		Me.PropertyValue.Size = New System.Drawing.Size(241, 19)
		Me.PropertyValue.Location = New System.Drawing.Point(8, 328)
		Me.PropertyValue.ReadOnly = True
		Me.PropertyValue.TabIndex = 15
		Me.PropertyValue.Text = "Property Value"
		Me.PropertyValue.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PropertyValue.AcceptsReturn = True
		Me.PropertyValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.PropertyValue.BackColor = System.Drawing.SystemColors.Window
		Me.PropertyValue.CausesValidation = True
		Me.PropertyValue.Enabled = True
		Me.PropertyValue.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PropertyValue.HideSelection = True
		Me.PropertyValue.MaxLength = 0
		Me.PropertyValue.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.PropertyValue.Multiline = False
		Me.PropertyValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PropertyValue.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.PropertyValue.TabStop = True
		Me.PropertyValue.Visible = True
		Me.PropertyValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.PropertyValue.Name = "PropertyValue"
		Me.PropertyList.Size = New System.Drawing.Size(281, 21)
		Me.PropertyList.Location = New System.Drawing.Point(8, 224)
		Me.PropertyList.TabIndex = 8
		Me.PropertyList.Text = "Combo1"
		Me.PropertyList.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PropertyList.BackColor = System.Drawing.SystemColors.Window
		Me.PropertyList.CausesValidation = True
		Me.PropertyList.Enabled = True
		Me.PropertyList.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PropertyList.IntegralHeight = True
		Me.PropertyList.Cursor = System.Windows.Forms.Cursors.Default
		Me.PropertyList.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PropertyList.Sorted = False
		Me.PropertyList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
		Me.PropertyList.TabStop = True
		Me.PropertyList.Visible = True
		Me.PropertyList.Name = "PropertyList"
		Me.CloseButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.CloseButton.Text = "Close"
		Me.CloseButton.Size = New System.Drawing.Size(65, 33)
		Me.CloseButton.Location = New System.Drawing.Point(80, 96)
		Me.CloseButton.TabIndex = 7
		Me.CloseButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CloseButton.BackColor = System.Drawing.SystemColors.Control
		Me.CloseButton.CausesValidation = True
		Me.CloseButton.Enabled = True
		Me.CloseButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CloseButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.CloseButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CloseButton.TabStop = True
		Me.CloseButton.Name = "CloseButton"
		Me.ChannelList.Size = New System.Drawing.Size(281, 46)
		Me.ChannelList.Location = New System.Drawing.Point(8, 152)
		Me.ChannelList.TabIndex = 6
		Me.ChannelList.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ChannelList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.ChannelList.BackColor = System.Drawing.SystemColors.Window
		Me.ChannelList.CausesValidation = True
		Me.ChannelList.Enabled = True
		Me.ChannelList.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ChannelList.IntegralHeight = True
		Me.ChannelList.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChannelList.SelectionMode = System.Windows.Forms.SelectionMode.One
		Me.ChannelList.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChannelList.Sorted = False
		Me.ChannelList.TabStop = True
		Me.ChannelList.Visible = True
		Me.ChannelList.MultiColumn = False
		Me.ChannelList.Name = "ChannelList"
		Me.Model.Size = New System.Drawing.Size(281, 21)
		Me.Model.Location = New System.Drawing.Point(8, 64)
		Me.Model.Items.AddRange(New Object(){"JSR_MODEL_ANY", "JSR_MODEL_PRC50", "JSR_MODEL_DPR500", "JSR_MODEL_DPR300"})
		Me.Model.TabIndex = 4
		Me.Model.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Model.BackColor = System.Drawing.SystemColors.Window
		Me.Model.CausesValidation = True
		Me.Model.Enabled = True
		Me.Model.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Model.IntegralHeight = True
		Me.Model.Cursor = System.Windows.Forms.Cursors.Default
		Me.Model.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Model.Sorted = False
		Me.Model.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
		Me.Model.TabStop = True
		Me.Model.Visible = True
		Me.Model.Name = "Model"
		Me.Options.Size = New System.Drawing.Size(281, 21)
		Me.Options.Location = New System.Drawing.Point(8, 24)
		Me.Options.Items.AddRange(New Object(){"JSR_LIB_OPTION_DEFAULT", "JSR_LIB_OPTION_SIMULATE"})
		Me.Options.TabIndex = 3
		Me.Options.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Options.BackColor = System.Drawing.SystemColors.Window
		Me.Options.CausesValidation = True
		Me.Options.Enabled = True
		Me.Options.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Options.IntegralHeight = True
		Me.Options.Cursor = System.Windows.Forms.Cursors.Default
		Me.Options.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Options.Sorted = False
		Me.Options.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
		Me.Options.TabStop = True
		Me.Options.Visible = True
		Me.Options.Name = "Options"
		Me.OpenButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.OpenButton.Text = "Open"
		Me.OpenButton.Size = New System.Drawing.Size(65, 33)
		Me.OpenButton.Location = New System.Drawing.Point(8, 96)
		Me.OpenButton.TabIndex = 0
		Me.OpenButton.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OpenButton.BackColor = System.Drawing.SystemColors.Control
		Me.OpenButton.CausesValidation = True
		Me.OpenButton.Enabled = True
		Me.OpenButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OpenButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.OpenButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OpenButton.TabStop = True
		Me.OpenButton.Name = "OpenButton"
		Me.ErrorStatus.Text = "Error Status"
		Me.ErrorStatus.Size = New System.Drawing.Size(281, 33)
		Me.ErrorStatus.Location = New System.Drawing.Point(8, 392)
		Me.ErrorStatus.TabIndex = 20
		Me.ErrorStatus.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ErrorStatus.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.ErrorStatus.BackColor = System.Drawing.SystemColors.Control
		Me.ErrorStatus.Enabled = True
		Me.ErrorStatus.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ErrorStatus.Cursor = System.Windows.Forms.Cursors.Default
		Me.ErrorStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ErrorStatus.UseMnemonic = True
		Me.ErrorStatus.Visible = True
		Me.ErrorStatus.AutoSize = False
		Me.ErrorStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.ErrorStatus.Name = "ErrorStatus"
		Me.NewValueLabel.Text = "New Value:"
		Me.NewValueLabel.Size = New System.Drawing.Size(105, 17)
		Me.NewValueLabel.Location = New System.Drawing.Point(8, 352)
		Me.NewValueLabel.TabIndex = 18
		Me.NewValueLabel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.NewValueLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.NewValueLabel.BackColor = System.Drawing.SystemColors.Control
		Me.NewValueLabel.Enabled = True
		Me.NewValueLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.NewValueLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.NewValueLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.NewValueLabel.UseMnemonic = True
		Me.NewValueLabel.Visible = True
		Me.NewValueLabel.AutoSize = False
		Me.NewValueLabel.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.NewValueLabel.Name = "NewValueLabel"
		Me.PropertyAttrib.Text = "Property Attrib"
		Me.PropertyAttrib.Size = New System.Drawing.Size(241, 17)
		Me.PropertyAttrib.Location = New System.Drawing.Point(48, 296)
		Me.PropertyAttrib.TabIndex = 17
		Me.PropertyAttrib.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PropertyAttrib.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.PropertyAttrib.BackColor = System.Drawing.SystemColors.Control
		Me.PropertyAttrib.Enabled = True
		Me.PropertyAttrib.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PropertyAttrib.Cursor = System.Windows.Forms.Cursors.Default
		Me.PropertyAttrib.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PropertyAttrib.UseMnemonic = True
		Me.PropertyAttrib.Visible = True
		Me.PropertyAttrib.AutoSize = False
		Me.PropertyAttrib.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.PropertyAttrib.Name = "PropertyAttrib"
		Me.AttribLabel.Text = "Attrib:"
		Me.AttribLabel.Size = New System.Drawing.Size(33, 17)
		Me.AttribLabel.Location = New System.Drawing.Point(8, 296)
		Me.AttribLabel.TabIndex = 16
		Me.AttribLabel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AttribLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.AttribLabel.BackColor = System.Drawing.SystemColors.Control
		Me.AttribLabel.Enabled = True
		Me.AttribLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AttribLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.AttribLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AttribLabel.UseMnemonic = True
		Me.AttribLabel.Visible = True
		Me.AttribLabel.AutoSize = False
		Me.AttribLabel.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.AttribLabel.Name = "AttribLabel"
		Me.ValueLabel.Text = "Current Value:"
		Me.ValueLabel.Size = New System.Drawing.Size(105, 17)
		Me.ValueLabel.Location = New System.Drawing.Point(8, 312)
		Me.ValueLabel.TabIndex = 14
		Me.ValueLabel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ValueLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.ValueLabel.BackColor = System.Drawing.SystemColors.Control
		Me.ValueLabel.Enabled = True
		Me.ValueLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ValueLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.ValueLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ValueLabel.UseMnemonic = True
		Me.ValueLabel.Visible = True
		Me.ValueLabel.AutoSize = False
		Me.ValueLabel.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.ValueLabel.Name = "ValueLabel"
		Me.PropertyType.Text = "Property Type"
		Me.PropertyType.Size = New System.Drawing.Size(241, 17)
		Me.PropertyType.Location = New System.Drawing.Point(48, 280)
		Me.PropertyType.TabIndex = 13
		Me.PropertyType.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PropertyType.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.PropertyType.BackColor = System.Drawing.SystemColors.Control
		Me.PropertyType.Enabled = True
		Me.PropertyType.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PropertyType.Cursor = System.Windows.Forms.Cursors.Default
		Me.PropertyType.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PropertyType.UseMnemonic = True
		Me.PropertyType.Visible = True
		Me.PropertyType.AutoSize = False
		Me.PropertyType.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.PropertyType.Name = "PropertyType"
		Me.PropertyTypeLabel.Text = "Type:"
		Me.PropertyTypeLabel.Size = New System.Drawing.Size(33, 17)
		Me.PropertyTypeLabel.Location = New System.Drawing.Point(8, 280)
		Me.PropertyTypeLabel.TabIndex = 12
		Me.PropertyTypeLabel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PropertyTypeLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.PropertyTypeLabel.BackColor = System.Drawing.SystemColors.Control
		Me.PropertyTypeLabel.Enabled = True
		Me.PropertyTypeLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PropertyTypeLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.PropertyTypeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PropertyTypeLabel.UseMnemonic = True
		Me.PropertyTypeLabel.Visible = True
		Me.PropertyTypeLabel.AutoSize = False
		Me.PropertyTypeLabel.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.PropertyTypeLabel.Name = "PropertyTypeLabel"
		Me.PropertyNameLabel.Text = "Name:"
		Me.PropertyNameLabel.Size = New System.Drawing.Size(33, 17)
		Me.PropertyNameLabel.Location = New System.Drawing.Point(8, 264)
		Me.PropertyNameLabel.TabIndex = 11
		Me.PropertyNameLabel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PropertyNameLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.PropertyNameLabel.BackColor = System.Drawing.SystemColors.Control
		Me.PropertyNameLabel.Enabled = True
		Me.PropertyNameLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PropertyNameLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.PropertyNameLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PropertyNameLabel.UseMnemonic = True
		Me.PropertyNameLabel.Visible = True
		Me.PropertyNameLabel.AutoSize = False
		Me.PropertyNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.PropertyNameLabel.Name = "PropertyNameLabel"
		Me.PropertyName.Text = "Property Name"
		Me.PropertyName.Size = New System.Drawing.Size(241, 17)
		Me.PropertyName.Location = New System.Drawing.Point(48, 264)
		Me.PropertyName.TabIndex = 10
		Me.PropertyName.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PropertyName.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.PropertyName.BackColor = System.Drawing.SystemColors.Control
		Me.PropertyName.Enabled = True
		Me.PropertyName.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PropertyName.Cursor = System.Windows.Forms.Cursors.Default
		Me.PropertyName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PropertyName.UseMnemonic = True
		Me.PropertyName.Visible = True
		Me.PropertyName.AutoSize = False
		Me.PropertyName.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.PropertyName.Name = "PropertyName"
		Me.PropertiesLabel.Text = "Properties"
		Me.PropertiesLabel.Size = New System.Drawing.Size(113, 17)
		Me.PropertiesLabel.Location = New System.Drawing.Point(8, 208)
		Me.PropertiesLabel.TabIndex = 9
		Me.PropertiesLabel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PropertiesLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.PropertiesLabel.BackColor = System.Drawing.SystemColors.Control
		Me.PropertiesLabel.Enabled = True
		Me.PropertiesLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PropertiesLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.PropertiesLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PropertiesLabel.UseMnemonic = True
		Me.PropertiesLabel.Visible = True
		Me.PropertiesLabel.AutoSize = False
		Me.PropertiesLabel.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.PropertiesLabel.Name = "PropertiesLabel"
		Me.ChannelListLabel.Text = "Channels:"
		Me.ChannelListLabel.Size = New System.Drawing.Size(81, 17)
		Me.ChannelListLabel.Location = New System.Drawing.Point(8, 136)
		Me.ChannelListLabel.TabIndex = 5
		Me.ChannelListLabel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ChannelListLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.ChannelListLabel.BackColor = System.Drawing.SystemColors.Control
		Me.ChannelListLabel.Enabled = True
		Me.ChannelListLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChannelListLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChannelListLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChannelListLabel.UseMnemonic = True
		Me.ChannelListLabel.Visible = True
		Me.ChannelListLabel.AutoSize = False
		Me.ChannelListLabel.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.ChannelListLabel.Name = "ChannelListLabel"
		Me.ModelLabel.Text = "Model"
		Me.ModelLabel.Size = New System.Drawing.Size(49, 17)
		Me.ModelLabel.Location = New System.Drawing.Point(8, 48)
		Me.ModelLabel.TabIndex = 2
		Me.ModelLabel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ModelLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.ModelLabel.BackColor = System.Drawing.SystemColors.Control
		Me.ModelLabel.Enabled = True
		Me.ModelLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ModelLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.ModelLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ModelLabel.UseMnemonic = True
		Me.ModelLabel.Visible = True
		Me.ModelLabel.AutoSize = False
		Me.ModelLabel.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.ModelLabel.Name = "ModelLabel"
		Me.OptionLabel.Text = "Options"
		Me.OptionLabel.Size = New System.Drawing.Size(49, 17)
		Me.OptionLabel.Location = New System.Drawing.Point(8, 8)
		Me.OptionLabel.TabIndex = 1
		Me.OptionLabel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OptionLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.OptionLabel.BackColor = System.Drawing.SystemColors.Control
		Me.OptionLabel.Enabled = True
		Me.OptionLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OptionLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.OptionLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OptionLabel.UseMnemonic = True
		Me.OptionLabel.Visible = True
		Me.OptionLabel.AutoSize = False
		Me.OptionLabel.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.OptionLabel.Name = "OptionLabel"
		Me.Controls.Add(GetButton)
		Me.Controls.Add(NewValue)
		Me.Controls.Add(SetButton)
		Me.Controls.Add(PropertyValue)
		Me.Controls.Add(PropertyList)
		Me.Controls.Add(CloseButton)
		Me.Controls.Add(ChannelList)
		Me.Controls.Add(Model)
		Me.Controls.Add(Options)
		Me.Controls.Add(OpenButton)
		Me.Controls.Add(ErrorStatus)
		Me.Controls.Add(NewValueLabel)
		Me.Controls.Add(PropertyAttrib)
		Me.Controls.Add(AttribLabel)
		Me.Controls.Add(ValueLabel)
		Me.Controls.Add(PropertyType)
		Me.Controls.Add(PropertyTypeLabel)
		Me.Controls.Add(PropertyNameLabel)
		Me.Controls.Add(PropertyName)
		Me.Controls.Add(PropertiesLabel)
		Me.Controls.Add(ChannelListLabel)
		Me.Controls.Add(ModelLabel)
		Me.Controls.Add(OptionLabel)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
