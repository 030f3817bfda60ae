Option Strict Off
Option Explicit On

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.TabStrip = New System.Windows.Forms.TabControl()
		Me.TabLength = New System.Windows.Forms.TabPage()
		Me.tpgArea = New System.Windows.Forms.TabPage()
		Me.TabMass = New System.Windows.Forms.TabPage()
		Me.TabTemp = New System.Windows.Forms.TabPage()
		Me.TabCapacity = New System.Windows.Forms.TabPage()
		Me.TabVolume = New System.Windows.Forms.TabPage()
		Me.TabComp = New System.Windows.Forms.TabPage()
		Me.TabMenu = New System.Windows.Forms.TabPage()
		Me.txtInches = New System.Windows.Forms.TextBox()
		Me.btInches = New System.Windows.Forms.Button()
		Me.txtFeet = New System.Windows.Forms.TextBox()
		Me.btFeet = New System.Windows.Forms.Button()
		Me.txtYard = New System.Windows.Forms.TextBox()
		Me.btYard = New System.Windows.Forms.Button()
		Me.txtChains = New System.Windows.Forms.TextBox()
		Me.btChains = New System.Windows.Forms.Button()
		Me.txtFurlongs = New System.Windows.Forms.TextBox()
		Me.btFurlongs = New System.Windows.Forms.Button()
		Me.txtMiles = New System.Windows.Forms.TextBox()
		Me.btMiles = New System.Windows.Forms.Button()
		Me.txtMm = New System.Windows.Forms.TextBox()
		Me.btMm = New System.Windows.Forms.Button()
		Me.txtCm = New System.Windows.Forms.TextBox()
		Me.btCm = New System.Windows.Forms.Button()
		Me.txtDm = New System.Windows.Forms.TextBox()
		Me.btDm = New System.Windows.Forms.Button()
		Me.txtM = New System.Windows.Forms.TextBox()
		Me.btM = New System.Windows.Forms.Button()
		Me.txtDam = New System.Windows.Forms.TextBox()
		Me.btDam = New System.Windows.Forms.Button()
		Me.txtHm = New System.Windows.Forms.TextBox()
		Me.btHm = New System.Windows.Forms.Button()
		Me.txtKm = New System.Windows.Forms.TextBox()
		Me.btKm = New System.Windows.Forms.Button()
		Me.txtSi = New System.Windows.Forms.TextBox()
		Me.btSi = New System.Windows.Forms.Button()
		Me.txtSf = New System.Windows.Forms.TextBox()
		Me.btSf = New System.Windows.Forms.Button()
		Me.txtSy = New System.Windows.Forms.TextBox()
		Me.btSy = New System.Windows.Forms.Button()
		Me.txtAcre = New System.Windows.Forms.TextBox()
		Me.btAcre = New System.Windows.Forms.Button()
		Me.txtSm = New System.Windows.Forms.TextBox()
		Me.btSm = New System.Windows.Forms.Button()
		Me.txtSmm = New System.Windows.Forms.TextBox()
		Me.btSmm = New System.Windows.Forms.Button()
		Me.txtScm = New System.Windows.Forms.TextBox()
		Me.btScm = New System.Windows.Forms.Button()
		Me.txtSmeter = New System.Windows.Forms.TextBox()
		Me.btSmeter = New System.Windows.Forms.Button()
		Me.txtAre = New System.Windows.Forms.TextBox()
		Me.btAre = New System.Windows.Forms.Button()
		Me.txtHectare = New System.Windows.Forms.TextBox()
		Me.btHectare = New System.Windows.Forms.Button()
		Me.txtSk = New System.Windows.Forms.TextBox()
		Me.btSk = New System.Windows.Forms.Button()
		Me.txtGrain = New System.Windows.Forms.TextBox()
		Me.btGrain = New System.Windows.Forms.Button()
		Me.txtOunce = New System.Windows.Forms.TextBox()
		Me.btOunce = New System.Windows.Forms.Button()
		Me.txtPound = New System.Windows.Forms.TextBox()
		Me.btPound = New System.Windows.Forms.Button()
		Me.txtShortTon = New System.Windows.Forms.TextBox()
		Me.btShortTon = New System.Windows.Forms.Button()
		Me.txtLongTon = New System.Windows.Forms.TextBox()
		Me.btLongTon = New System.Windows.Forms.Button()
		Me.txtGram = New System.Windows.Forms.TextBox()
		Me.btGram = New System.Windows.Forms.Button()
		Me.txtKilogram = New System.Windows.Forms.TextBox()
		Me.btKilogram = New System.Windows.Forms.Button()
		Me.txtMetricTon = New System.Windows.Forms.TextBox()
		Me.btMetricTon = New System.Windows.Forms.Button()
		Me.txtFahrenheit = New System.Windows.Forms.TextBox()
		Me.btFahrenheit = New System.Windows.Forms.Button()
		Me.txtCelsius = New System.Windows.Forms.TextBox()
		Me.btCelsius = New System.Windows.Forms.Button()
		Me.txtKelvin = New System.Windows.Forms.TextBox()
		Me.btKelvin = New System.Windows.Forms.Button()
		Me.txtTeaspoon = New System.Windows.Forms.TextBox()
		Me.btTeaspoon = New System.Windows.Forms.Button()
		Me.txtTablespoon = New System.Windows.Forms.TextBox()
		Me.btTablespoon = New System.Windows.Forms.Button()
		Me.txtFluidOunce = New System.Windows.Forms.TextBox()
		Me.btFluidOunce = New System.Windows.Forms.Button()
		Me.txtCup = New System.Windows.Forms.TextBox()
		Me.btCup = New System.Windows.Forms.Button()
		Me.txtPint = New System.Windows.Forms.TextBox()
		Me.btPint = New System.Windows.Forms.Button()
		Me.txtQuart = New System.Windows.Forms.TextBox()
		Me.btQuart = New System.Windows.Forms.Button()
		Me.txtGallon = New System.Windows.Forms.TextBox()
		Me.btGallon = New System.Windows.Forms.Button()
		Me.txtPeck = New System.Windows.Forms.TextBox()
		Me.btPeck = New System.Windows.Forms.Button()
		Me.txtBushel = New System.Windows.Forms.TextBox()
		Me.btBushel = New System.Windows.Forms.Button()
		Me.txtBarrel = New System.Windows.Forms.TextBox()
		Me.btBarrel = New System.Windows.Forms.Button()
		Me.txtMilliliter = New System.Windows.Forms.TextBox()
		Me.btMilliliter = New System.Windows.Forms.Button()
		Me.txtCentiliter = New System.Windows.Forms.TextBox()
		Me.btCentiliter = New System.Windows.Forms.Button()
		Me.txtDeciliter = New System.Windows.Forms.TextBox()
		Me.btDeciliter = New System.Windows.Forms.Button()
		Me.txtLiter = New System.Windows.Forms.TextBox()
		Me.btLiter = New System.Windows.Forms.Button()
		Me.txtCubicInches = New System.Windows.Forms.TextBox()
		Me.btCubicInches = New System.Windows.Forms.Button()
		Me.txtCubicFeet = New System.Windows.Forms.TextBox()
		Me.btCubicFeet = New System.Windows.Forms.Button()
		Me.txtCubicYards = New System.Windows.Forms.TextBox()
		Me.btCubicYards = New System.Windows.Forms.Button()
		Me.txtCubicMM = New System.Windows.Forms.TextBox()
		Me.btCubicMM = New System.Windows.Forms.Button()
		Me.txtCubicCM = New System.Windows.Forms.TextBox()
		Me.btCubicCM = New System.Windows.Forms.Button()
		Me.txtCubicDM = New System.Windows.Forms.TextBox()
		Me.btCubicDM = New System.Windows.Forms.Button()
		Me.txtCubicMeter = New System.Windows.Forms.TextBox()
		Me.btCubicMeter = New System.Windows.Forms.Button()
		Me.txtBit = New System.Windows.Forms.TextBox()
		Me.btBit = New System.Windows.Forms.Button()
		Me.txtByte = New System.Windows.Forms.TextBox()
		Me.btByte = New System.Windows.Forms.Button()
		Me.txtKilo = New System.Windows.Forms.TextBox()
		Me.btKilo = New System.Windows.Forms.Button()
		Me.txtMega = New System.Windows.Forms.TextBox()
		Me.btMega = New System.Windows.Forms.Button()
		Me.txtGiga = New System.Windows.Forms.TextBox()
		Me.btGiga = New System.Windows.Forms.Button()
		Me.txtTera = New System.Windows.Forms.TextBox()
		Me.btTera = New System.Windows.Forms.Button()
		Me.txtPeta = New System.Windows.Forms.TextBox()
		Me.btPeta = New System.Windows.Forms.Button()
		Me.Label25 = New System.Windows.Forms.Label()
		Me.lnkAbout = New System.Windows.Forms.LinkLabel()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.Label12 = New System.Windows.Forms.Label()
		Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
		Me.TabStrip.SuspendLayout()
		Me.TabLength.SuspendLayout()
		Me.tpgArea.SuspendLayout()
		Me.TabMass.SuspendLayout()
		Me.TabTemp.SuspendLayout()
		Me.TabCapacity.SuspendLayout()
		Me.TabVolume.SuspendLayout()
		Me.TabComp.SuspendLayout()
		Me.TabMenu.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.SuspendLayout()
		'
		'TabStrip
		'
		Me.TabStrip.Controls.Add(Me.TabLength)
		Me.TabStrip.Controls.Add(Me.tpgArea)
		Me.TabStrip.Controls.Add(Me.TabMass)
		Me.TabStrip.Controls.Add(Me.TabTemp)
		Me.TabStrip.Controls.Add(Me.TabCapacity)
		Me.TabStrip.Controls.Add(Me.TabVolume)
		Me.TabStrip.Controls.Add(Me.TabComp)
		Me.TabStrip.Controls.Add(Me.TabMenu)
		Me.TabStrip.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TabStrip.Location = New System.Drawing.Point(0, 0)
		Me.TabStrip.Name = "TabStrip"
		Me.TabStrip.SelectedIndex = 0
		Me.TabStrip.Size = New System.Drawing.Size(560, 380)
		Me.TabStrip.TabIndex = 0
		'
		'TabLength
		'
		Me.TabLength.Controls.Add(Me.txtInches)
		Me.TabLength.Controls.Add(Me.btInches)
		Me.TabLength.Controls.Add(Me.txtFeet)
		Me.TabLength.Controls.Add(Me.btFeet)
		Me.TabLength.Controls.Add(Me.txtYard)
		Me.TabLength.Controls.Add(Me.btYard)
		Me.TabLength.Controls.Add(Me.txtChains)
		Me.TabLength.Controls.Add(Me.btChains)
		Me.TabLength.Controls.Add(Me.txtFurlongs)
		Me.TabLength.Controls.Add(Me.btFurlongs)
		Me.TabLength.Controls.Add(Me.txtMiles)
		Me.TabLength.Controls.Add(Me.btMiles)
		Me.TabLength.Controls.Add(Me.txtMm)
		Me.TabLength.Controls.Add(Me.btMm)
		Me.TabLength.Controls.Add(Me.txtCm)
		Me.TabLength.Controls.Add(Me.btCm)
		Me.TabLength.Controls.Add(Me.txtDm)
		Me.TabLength.Controls.Add(Me.btDm)
		Me.TabLength.Controls.Add(Me.txtM)
		Me.TabLength.Controls.Add(Me.btM)
		Me.TabLength.Controls.Add(Me.txtDam)
		Me.TabLength.Controls.Add(Me.btDam)
		Me.TabLength.Controls.Add(Me.txtHm)
		Me.TabLength.Controls.Add(Me.btHm)
		Me.TabLength.Controls.Add(Me.txtKm)
		Me.TabLength.Controls.Add(Me.btKm)
		Me.TabLength.Location = New System.Drawing.Point(4, 22)
		Me.TabLength.Name = "TabLength"
		Me.TabLength.Size = New System.Drawing.Size(552, 354)
		Me.TabLength.TabIndex = 0
		Me.TabLength.Text = "Length"
		'
		'txtInches
		'
		Me.txtInches.Location = New System.Drawing.Point(16, 17)
		Me.txtInches.Name = "txtInches"
		Me.txtInches.Size = New System.Drawing.Size(112, 20)
		Me.txtInches.TabIndex = 0
		'
		'btInches
		'
		Me.btInches.Location = New System.Drawing.Point(136, 16)
		Me.btInches.Name = "btInches"
		Me.btInches.Size = New System.Drawing.Size(120, 23)
		Me.btInches.TabIndex = 1
		Me.btInches.Text = "Inches"
		'
		'txtFeet
		'
		Me.txtFeet.Location = New System.Drawing.Point(16, 47)
		Me.txtFeet.Name = "txtFeet"
		Me.txtFeet.Size = New System.Drawing.Size(112, 20)
		Me.txtFeet.TabIndex = 2
		'
		'btFeet
		'
		Me.btFeet.Location = New System.Drawing.Point(136, 46)
		Me.btFeet.Name = "btFeet"
		Me.btFeet.Size = New System.Drawing.Size(120, 23)
		Me.btFeet.TabIndex = 3
		Me.btFeet.Text = "Feet"
		'
		'txtYard
		'
		Me.txtYard.Location = New System.Drawing.Point(16, 77)
		Me.txtYard.Name = "txtYard"
		Me.txtYard.Size = New System.Drawing.Size(112, 20)
		Me.txtYard.TabIndex = 4
		'
		'btYard
		'
		Me.btYard.Location = New System.Drawing.Point(136, 76)
		Me.btYard.Name = "btYard"
		Me.btYard.Size = New System.Drawing.Size(120, 23)
		Me.btYard.TabIndex = 5
		Me.btYard.Text = "Yards"
		'
		'txtChains
		'
		Me.txtChains.Location = New System.Drawing.Point(16, 107)
		Me.txtChains.Name = "txtChains"
		Me.txtChains.Size = New System.Drawing.Size(112, 20)
		Me.txtChains.TabIndex = 6
		'
		'btChains
		'
		Me.btChains.Location = New System.Drawing.Point(136, 106)
		Me.btChains.Name = "btChains"
		Me.btChains.Size = New System.Drawing.Size(120, 23)
		Me.btChains.TabIndex = 7
		Me.btChains.Text = "Chains"
		'
		'txtFurlongs
		'
		Me.txtFurlongs.Location = New System.Drawing.Point(16, 137)
		Me.txtFurlongs.Name = "txtFurlongs"
		Me.txtFurlongs.Size = New System.Drawing.Size(112, 20)
		Me.txtFurlongs.TabIndex = 8
		'
		'btFurlongs
		'
		Me.btFurlongs.Location = New System.Drawing.Point(136, 136)
		Me.btFurlongs.Name = "btFurlongs"
		Me.btFurlongs.Size = New System.Drawing.Size(120, 23)
		Me.btFurlongs.TabIndex = 9
		Me.btFurlongs.Text = "Furlongs"
		'
		'txtMiles
		'
		Me.txtMiles.Location = New System.Drawing.Point(16, 167)
		Me.txtMiles.Name = "txtMiles"
		Me.txtMiles.Size = New System.Drawing.Size(112, 20)
		Me.txtMiles.TabIndex = 10
		'
		'btMiles
		'
		Me.btMiles.Location = New System.Drawing.Point(136, 166)
		Me.btMiles.Name = "btMiles"
		Me.btMiles.Size = New System.Drawing.Size(120, 23)
		Me.btMiles.TabIndex = 11
		Me.btMiles.Text = "Miles"
		'
		'txtMm
		'
		Me.txtMm.Location = New System.Drawing.Point(280, 17)
		Me.txtMm.Name = "txtMm"
		Me.txtMm.Size = New System.Drawing.Size(112, 20)
		Me.txtMm.TabIndex = 12
		'
		'btMm
		'
		Me.btMm.Location = New System.Drawing.Point(400, 16)
		Me.btMm.Name = "btMm"
		Me.btMm.Size = New System.Drawing.Size(120, 23)
		Me.btMm.TabIndex = 13
		Me.btMm.Text = "Millimetres"
		'
		'txtCm
		'
		Me.txtCm.Location = New System.Drawing.Point(280, 47)
		Me.txtCm.Name = "txtCm"
		Me.txtCm.Size = New System.Drawing.Size(112, 20)
		Me.txtCm.TabIndex = 14
		'
		'btCm
		'
		Me.btCm.Location = New System.Drawing.Point(400, 46)
		Me.btCm.Name = "btCm"
		Me.btCm.Size = New System.Drawing.Size(120, 23)
		Me.btCm.TabIndex = 15
		Me.btCm.Text = "Centimetres"
		'
		'txtDm
		'
		Me.txtDm.Location = New System.Drawing.Point(280, 77)
		Me.txtDm.Name = "txtDm"
		Me.txtDm.Size = New System.Drawing.Size(112, 20)
		Me.txtDm.TabIndex = 16
		'
		'btDm
		'
		Me.btDm.Location = New System.Drawing.Point(400, 76)
		Me.btDm.Name = "btDm"
		Me.btDm.Size = New System.Drawing.Size(120, 23)
		Me.btDm.TabIndex = 17
		Me.btDm.Text = "Decimetres"
		'
		'txtM
		'
		Me.txtM.Location = New System.Drawing.Point(280, 107)
		Me.txtM.Name = "txtM"
		Me.txtM.Size = New System.Drawing.Size(112, 20)
		Me.txtM.TabIndex = 18
		'
		'btM
		'
		Me.btM.Location = New System.Drawing.Point(400, 106)
		Me.btM.Name = "btM"
		Me.btM.Size = New System.Drawing.Size(120, 23)
		Me.btM.TabIndex = 19
		Me.btM.Text = "Metres"
		'
		'txtDam
		'
		Me.txtDam.Location = New System.Drawing.Point(280, 137)
		Me.txtDam.Name = "txtDam"
		Me.txtDam.Size = New System.Drawing.Size(112, 20)
		Me.txtDam.TabIndex = 20
		'
		'btDam
		'
		Me.btDam.Location = New System.Drawing.Point(400, 136)
		Me.btDam.Name = "btDam"
		Me.btDam.Size = New System.Drawing.Size(120, 23)
		Me.btDam.TabIndex = 21
		Me.btDam.Text = "Decametres"
		'
		'txtHm
		'
		Me.txtHm.Location = New System.Drawing.Point(280, 167)
		Me.txtHm.Name = "txtHm"
		Me.txtHm.Size = New System.Drawing.Size(112, 20)
		Me.txtHm.TabIndex = 22
		'
		'btHm
		'
		Me.btHm.Location = New System.Drawing.Point(400, 166)
		Me.btHm.Name = "btHm"
		Me.btHm.Size = New System.Drawing.Size(120, 23)
		Me.btHm.TabIndex = 23
		Me.btHm.Text = "Hectometres"
		'
		'txtKm
		'
		Me.txtKm.Location = New System.Drawing.Point(280, 197)
		Me.txtKm.Name = "txtKm"
		Me.txtKm.Size = New System.Drawing.Size(112, 20)
		Me.txtKm.TabIndex = 24
		'
		'btKm
		'
		Me.btKm.Location = New System.Drawing.Point(400, 196)
		Me.btKm.Name = "btKm"
		Me.btKm.Size = New System.Drawing.Size(120, 23)
		Me.btKm.TabIndex = 25
		Me.btKm.Text = "Kilometres"
		'
		'tpgArea
		'
		Me.tpgArea.Controls.Add(Me.txtSi)
		Me.tpgArea.Controls.Add(Me.btSi)
		Me.tpgArea.Controls.Add(Me.txtSf)
		Me.tpgArea.Controls.Add(Me.btSf)
		Me.tpgArea.Controls.Add(Me.txtSy)
		Me.tpgArea.Controls.Add(Me.btSy)
		Me.tpgArea.Controls.Add(Me.txtAcre)
		Me.tpgArea.Controls.Add(Me.btAcre)
		Me.tpgArea.Controls.Add(Me.txtSm)
		Me.tpgArea.Controls.Add(Me.btSm)
		Me.tpgArea.Controls.Add(Me.txtSmm)
		Me.tpgArea.Controls.Add(Me.btSmm)
		Me.tpgArea.Controls.Add(Me.txtScm)
		Me.tpgArea.Controls.Add(Me.btScm)
		Me.tpgArea.Controls.Add(Me.txtSmeter)
		Me.tpgArea.Controls.Add(Me.btSmeter)
		Me.tpgArea.Controls.Add(Me.txtAre)
		Me.tpgArea.Controls.Add(Me.btAre)
		Me.tpgArea.Controls.Add(Me.txtHectare)
		Me.tpgArea.Controls.Add(Me.btHectare)
		Me.tpgArea.Controls.Add(Me.txtSk)
		Me.tpgArea.Controls.Add(Me.btSk)
		Me.tpgArea.Location = New System.Drawing.Point(4, 22)
		Me.tpgArea.Name = "tpgArea"
		Me.tpgArea.Size = New System.Drawing.Size(552, 354)
		Me.tpgArea.TabIndex = 1
		Me.tpgArea.Text = "Area"
		'
		'txtSi
		'
		Me.txtSi.Location = New System.Drawing.Point(16, 17)
		Me.txtSi.Name = "txtSi"
		Me.txtSi.Size = New System.Drawing.Size(112, 20)
		Me.txtSi.TabIndex = 0
		'
		'btSi
		'
		Me.btSi.Location = New System.Drawing.Point(136, 16)
		Me.btSi.Name = "btSi"
		Me.btSi.Size = New System.Drawing.Size(120, 23)
		Me.btSi.TabIndex = 1
		Me.btSi.Text = "Square inches"
		'
		'txtSf
		'
		Me.txtSf.Location = New System.Drawing.Point(16, 47)
		Me.txtSf.Name = "txtSf"
		Me.txtSf.Size = New System.Drawing.Size(112, 20)
		Me.txtSf.TabIndex = 2
		'
		'btSf
		'
		Me.btSf.Location = New System.Drawing.Point(136, 46)
		Me.btSf.Name = "btSf"
		Me.btSf.Size = New System.Drawing.Size(120, 23)
		Me.btSf.TabIndex = 3
		Me.btSf.Text = "Square feet"
		'
		'txtSy
		'
		Me.txtSy.Location = New System.Drawing.Point(16, 77)
		Me.txtSy.Name = "txtSy"
		Me.txtSy.Size = New System.Drawing.Size(112, 20)
		Me.txtSy.TabIndex = 4
		'
		'btSy
		'
		Me.btSy.Location = New System.Drawing.Point(136, 76)
		Me.btSy.Name = "btSy"
		Me.btSy.Size = New System.Drawing.Size(120, 23)
		Me.btSy.TabIndex = 5
		Me.btSy.Text = "Square yards"
		'
		'txtAcre
		'
		Me.txtAcre.Location = New System.Drawing.Point(16, 107)
		Me.txtAcre.Name = "txtAcre"
		Me.txtAcre.Size = New System.Drawing.Size(112, 20)
		Me.txtAcre.TabIndex = 6
		'
		'btAcre
		'
		Me.btAcre.Location = New System.Drawing.Point(136, 106)
		Me.btAcre.Name = "btAcre"
		Me.btAcre.Size = New System.Drawing.Size(120, 23)
		Me.btAcre.TabIndex = 7
		Me.btAcre.Text = "Acres"
		'
		'txtSm
		'
		Me.txtSm.Location = New System.Drawing.Point(16, 137)
		Me.txtSm.Name = "txtSm"
		Me.txtSm.Size = New System.Drawing.Size(112, 20)
		Me.txtSm.TabIndex = 8
		'
		'btSm
		'
		Me.btSm.Location = New System.Drawing.Point(136, 136)
		Me.btSm.Name = "btSm"
		Me.btSm.Size = New System.Drawing.Size(120, 23)
		Me.btSm.TabIndex = 9
		Me.btSm.Text = "Square miles"
		'
		'txtSmm
		'
		Me.txtSmm.Location = New System.Drawing.Point(280, 17)
		Me.txtSmm.Name = "txtSmm"
		Me.txtSmm.Size = New System.Drawing.Size(112, 20)
		Me.txtSmm.TabIndex = 10
		'
		'btSmm
		'
		Me.btSmm.Location = New System.Drawing.Point(400, 16)
		Me.btSmm.Name = "btSmm"
		Me.btSmm.Size = New System.Drawing.Size(120, 23)
		Me.btSmm.TabIndex = 11
		Me.btSmm.Text = "Square millimetres"
		'
		'txtScm
		'
		Me.txtScm.Location = New System.Drawing.Point(280, 47)
		Me.txtScm.Name = "txtScm"
		Me.txtScm.Size = New System.Drawing.Size(112, 20)
		Me.txtScm.TabIndex = 12
		'
		'btScm
		'
		Me.btScm.Location = New System.Drawing.Point(400, 46)
		Me.btScm.Name = "btScm"
		Me.btScm.Size = New System.Drawing.Size(120, 23)
		Me.btScm.TabIndex = 13
		Me.btScm.Text = "Square centimetres"
		'
		'txtSmeter
		'
		Me.txtSmeter.Location = New System.Drawing.Point(280, 77)
		Me.txtSmeter.Name = "txtSmeter"
		Me.txtSmeter.Size = New System.Drawing.Size(112, 20)
		Me.txtSmeter.TabIndex = 14
		'
		'btSmeter
		'
		Me.btSmeter.Location = New System.Drawing.Point(400, 76)
		Me.btSmeter.Name = "btSmeter"
		Me.btSmeter.Size = New System.Drawing.Size(120, 23)
		Me.btSmeter.TabIndex = 15
		Me.btSmeter.Text = "Square metres"
		'
		'txtAre
		'
		Me.txtAre.Location = New System.Drawing.Point(280, 107)
		Me.txtAre.Name = "txtAre"
		Me.txtAre.Size = New System.Drawing.Size(112, 20)
		Me.txtAre.TabIndex = 16
		'
		'btAre
		'
		Me.btAre.Location = New System.Drawing.Point(400, 106)
		Me.btAre.Name = "btAre"
		Me.btAre.Size = New System.Drawing.Size(120, 23)
		Me.btAre.TabIndex = 17
		Me.btAre.Text = "Ares"
		'
		'txtHectare
		'
		Me.txtHectare.Location = New System.Drawing.Point(280, 137)
		Me.txtHectare.Name = "txtHectare"
		Me.txtHectare.Size = New System.Drawing.Size(112, 20)
		Me.txtHectare.TabIndex = 18
		'
		'btHectare
		'
		Me.btHectare.Location = New System.Drawing.Point(400, 136)
		Me.btHectare.Name = "btHectare"
		Me.btHectare.Size = New System.Drawing.Size(120, 23)
		Me.btHectare.TabIndex = 19
		Me.btHectare.Text = "Hectares"
		'
		'txtSk
		'
		Me.txtSk.Location = New System.Drawing.Point(280, 167)
		Me.txtSk.Name = "txtSk"
		Me.txtSk.Size = New System.Drawing.Size(112, 20)
		Me.txtSk.TabIndex = 20
		'
		'btSk
		'
		Me.btSk.Location = New System.Drawing.Point(400, 166)
		Me.btSk.Name = "btSk"
		Me.btSk.Size = New System.Drawing.Size(120, 23)
		Me.btSk.TabIndex = 21
		Me.btSk.Text = "Square kilometres"
		'
		'TabMass
		'
		Me.TabMass.Controls.Add(Me.txtGrain)
		Me.TabMass.Controls.Add(Me.btGrain)
		Me.TabMass.Controls.Add(Me.txtOunce)
		Me.TabMass.Controls.Add(Me.btOunce)
		Me.TabMass.Controls.Add(Me.txtPound)
		Me.TabMass.Controls.Add(Me.btPound)
		Me.TabMass.Controls.Add(Me.txtShortTon)
		Me.TabMass.Controls.Add(Me.btShortTon)
		Me.TabMass.Controls.Add(Me.txtLongTon)
		Me.TabMass.Controls.Add(Me.btLongTon)
		Me.TabMass.Controls.Add(Me.txtGram)
		Me.TabMass.Controls.Add(Me.btGram)
		Me.TabMass.Controls.Add(Me.txtKilogram)
		Me.TabMass.Controls.Add(Me.btKilogram)
		Me.TabMass.Controls.Add(Me.txtMetricTon)
		Me.TabMass.Controls.Add(Me.btMetricTon)
		Me.TabMass.Location = New System.Drawing.Point(4, 22)
		Me.TabMass.Name = "TabMass"
		Me.TabMass.Size = New System.Drawing.Size(552, 354)
		Me.TabMass.TabIndex = 2
		Me.TabMass.Text = "Mass"
		'
		'txtGrain
		'
		Me.txtGrain.Location = New System.Drawing.Point(16, 17)
		Me.txtGrain.Name = "txtGrain"
		Me.txtGrain.Size = New System.Drawing.Size(112, 20)
		Me.txtGrain.TabIndex = 0
		'
		'btGrain
		'
		Me.btGrain.Location = New System.Drawing.Point(136, 16)
		Me.btGrain.Name = "btGrain"
		Me.btGrain.Size = New System.Drawing.Size(120, 23)
		Me.btGrain.TabIndex = 1
		Me.btGrain.Text = "Grains"
		'
		'txtOunce
		'
		Me.txtOunce.Location = New System.Drawing.Point(16, 47)
		Me.txtOunce.Name = "txtOunce"
		Me.txtOunce.Size = New System.Drawing.Size(112, 20)
		Me.txtOunce.TabIndex = 2
		'
		'btOunce
		'
		Me.btOunce.Location = New System.Drawing.Point(136, 46)
		Me.btOunce.Name = "btOunce"
		Me.btOunce.Size = New System.Drawing.Size(120, 23)
		Me.btOunce.TabIndex = 3
		Me.btOunce.Text = "Ounces"
		'
		'txtPound
		'
		Me.txtPound.Location = New System.Drawing.Point(16, 77)
		Me.txtPound.Name = "txtPound"
		Me.txtPound.Size = New System.Drawing.Size(112, 20)
		Me.txtPound.TabIndex = 4
		'
		'btPound
		'
		Me.btPound.Location = New System.Drawing.Point(136, 76)
		Me.btPound.Name = "btPound"
		Me.btPound.Size = New System.Drawing.Size(120, 23)
		Me.btPound.TabIndex = 5
		Me.btPound.Text = "Pounds"
		'
		'txtShortTon
		'
		Me.txtShortTon.Location = New System.Drawing.Point(16, 107)
		Me.txtShortTon.Name = "txtShortTon"
		Me.txtShortTon.Size = New System.Drawing.Size(112, 20)
		Me.txtShortTon.TabIndex = 6
		'
		'btShortTon
		'
		Me.btShortTon.Location = New System.Drawing.Point(136, 106)
		Me.btShortTon.Name = "btShortTon"
		Me.btShortTon.Size = New System.Drawing.Size(120, 23)
		Me.btShortTon.TabIndex = 7
		Me.btShortTon.Text = "Short tons"
		'
		'txtLongTon
		'
		Me.txtLongTon.Location = New System.Drawing.Point(16, 137)
		Me.txtLongTon.Name = "txtLongTon"
		Me.txtLongTon.Size = New System.Drawing.Size(112, 20)
		Me.txtLongTon.TabIndex = 8
		'
		'btLongTon
		'
		Me.btLongTon.Location = New System.Drawing.Point(136, 136)
		Me.btLongTon.Name = "btLongTon"
		Me.btLongTon.Size = New System.Drawing.Size(120, 23)
		Me.btLongTon.TabIndex = 9
		Me.btLongTon.Text = "Long tons"
		'
		'txtGram
		'
		Me.txtGram.Location = New System.Drawing.Point(280, 17)
		Me.txtGram.Name = "txtGram"
		Me.txtGram.Size = New System.Drawing.Size(112, 20)
		Me.txtGram.TabIndex = 10
		'
		'btGram
		'
		Me.btGram.Location = New System.Drawing.Point(400, 16)
		Me.btGram.Name = "btGram"
		Me.btGram.Size = New System.Drawing.Size(120, 23)
		Me.btGram.TabIndex = 11
		Me.btGram.Text = "Grams"
		'
		'txtKilogram
		'
		Me.txtKilogram.Location = New System.Drawing.Point(280, 47)
		Me.txtKilogram.Name = "txtKilogram"
		Me.txtKilogram.Size = New System.Drawing.Size(112, 20)
		Me.txtKilogram.TabIndex = 12
		'
		'btKilogram
		'
		Me.btKilogram.Location = New System.Drawing.Point(400, 46)
		Me.btKilogram.Name = "btKilogram"
		Me.btKilogram.Size = New System.Drawing.Size(120, 23)
		Me.btKilogram.TabIndex = 13
		Me.btKilogram.Text = "Kilograms"
		'
		'txtMetricTon
		'
		Me.txtMetricTon.Location = New System.Drawing.Point(280, 77)
		Me.txtMetricTon.Name = "txtMetricTon"
		Me.txtMetricTon.Size = New System.Drawing.Size(112, 20)
		Me.txtMetricTon.TabIndex = 14
		'
		'btMetricTon
		'
		Me.btMetricTon.Location = New System.Drawing.Point(400, 76)
		Me.btMetricTon.Name = "btMetricTon"
		Me.btMetricTon.Size = New System.Drawing.Size(120, 23)
		Me.btMetricTon.TabIndex = 15
		Me.btMetricTon.Text = "Metric tons"
		'
		'TabTemp
		'
		Me.TabTemp.Controls.Add(Me.txtFahrenheit)
		Me.TabTemp.Controls.Add(Me.btFahrenheit)
		Me.TabTemp.Controls.Add(Me.txtCelsius)
		Me.TabTemp.Controls.Add(Me.btCelsius)
		Me.TabTemp.Controls.Add(Me.txtKelvin)
		Me.TabTemp.Controls.Add(Me.btKelvin)
		Me.TabTemp.Location = New System.Drawing.Point(4, 22)
		Me.TabTemp.Name = "TabTemp"
		Me.TabTemp.Size = New System.Drawing.Size(552, 354)
		Me.TabTemp.TabIndex = 3
		Me.TabTemp.Text = "Temperature"
		'
		'txtFahrenheit
		'
		Me.txtFahrenheit.Location = New System.Drawing.Point(16, 17)
		Me.txtFahrenheit.Name = "txtFahrenheit"
		Me.txtFahrenheit.Size = New System.Drawing.Size(112, 20)
		Me.txtFahrenheit.TabIndex = 0
		'
		'btFahrenheit
		'
		Me.btFahrenheit.Location = New System.Drawing.Point(136, 16)
		Me.btFahrenheit.Name = "btFahrenheit"
		Me.btFahrenheit.Size = New System.Drawing.Size(120, 23)
		Me.btFahrenheit.TabIndex = 1
		Me.btFahrenheit.Text = "Fahrenheit"
		'
		'txtCelsius
		'
		Me.txtCelsius.Location = New System.Drawing.Point(16, 47)
		Me.txtCelsius.Name = "txtCelsius"
		Me.txtCelsius.Size = New System.Drawing.Size(112, 20)
		Me.txtCelsius.TabIndex = 2
		'
		'btCelsius
		'
		Me.btCelsius.Location = New System.Drawing.Point(136, 46)
		Me.btCelsius.Name = "btCelsius"
		Me.btCelsius.Size = New System.Drawing.Size(120, 23)
		Me.btCelsius.TabIndex = 3
		Me.btCelsius.Text = "Celsius"
		'
		'txtKelvin
		'
		Me.txtKelvin.Location = New System.Drawing.Point(16, 77)
		Me.txtKelvin.Name = "txtKelvin"
		Me.txtKelvin.Size = New System.Drawing.Size(112, 20)
		Me.txtKelvin.TabIndex = 4
		'
		'btKelvin
		'
		Me.btKelvin.Location = New System.Drawing.Point(136, 76)
		Me.btKelvin.Name = "btKelvin"
		Me.btKelvin.Size = New System.Drawing.Size(120, 23)
		Me.btKelvin.TabIndex = 5
		Me.btKelvin.Text = "Kelvin"
		'
		'TabCapacity
		'
		Me.TabCapacity.Controls.Add(Me.txtTeaspoon)
		Me.TabCapacity.Controls.Add(Me.btTeaspoon)
		Me.TabCapacity.Controls.Add(Me.txtTablespoon)
		Me.TabCapacity.Controls.Add(Me.btTablespoon)
		Me.TabCapacity.Controls.Add(Me.txtFluidOunce)
		Me.TabCapacity.Controls.Add(Me.btFluidOunce)
		Me.TabCapacity.Controls.Add(Me.txtCup)
		Me.TabCapacity.Controls.Add(Me.btCup)
		Me.TabCapacity.Controls.Add(Me.txtPint)
		Me.TabCapacity.Controls.Add(Me.btPint)
		Me.TabCapacity.Controls.Add(Me.txtQuart)
		Me.TabCapacity.Controls.Add(Me.btQuart)
		Me.TabCapacity.Controls.Add(Me.txtGallon)
		Me.TabCapacity.Controls.Add(Me.btGallon)
		Me.TabCapacity.Controls.Add(Me.txtPeck)
		Me.TabCapacity.Controls.Add(Me.btPeck)
		Me.TabCapacity.Controls.Add(Me.txtBushel)
		Me.TabCapacity.Controls.Add(Me.btBushel)
		Me.TabCapacity.Controls.Add(Me.txtBarrel)
		Me.TabCapacity.Controls.Add(Me.btBarrel)
		Me.TabCapacity.Controls.Add(Me.txtMilliliter)
		Me.TabCapacity.Controls.Add(Me.btMilliliter)
		Me.TabCapacity.Controls.Add(Me.txtCentiliter)
		Me.TabCapacity.Controls.Add(Me.btCentiliter)
		Me.TabCapacity.Controls.Add(Me.txtDeciliter)
		Me.TabCapacity.Controls.Add(Me.btDeciliter)
		Me.TabCapacity.Controls.Add(Me.txtLiter)
		Me.TabCapacity.Controls.Add(Me.btLiter)
		Me.TabCapacity.Location = New System.Drawing.Point(4, 22)
		Me.TabCapacity.Name = "TabCapacity"
		Me.TabCapacity.Size = New System.Drawing.Size(552, 354)
		Me.TabCapacity.TabIndex = 4
		Me.TabCapacity.Text = "Capacity"
		'
		'txtTeaspoon
		'
		Me.txtTeaspoon.Location = New System.Drawing.Point(16, 17)
		Me.txtTeaspoon.Name = "txtTeaspoon"
		Me.txtTeaspoon.Size = New System.Drawing.Size(112, 20)
		Me.txtTeaspoon.TabIndex = 0
		'
		'btTeaspoon
		'
		Me.btTeaspoon.Location = New System.Drawing.Point(136, 16)
		Me.btTeaspoon.Name = "btTeaspoon"
		Me.btTeaspoon.Size = New System.Drawing.Size(120, 23)
		Me.btTeaspoon.TabIndex = 1
		Me.btTeaspoon.Text = "Teaspoons"
		'
		'txtTablespoon
		'
		Me.txtTablespoon.Location = New System.Drawing.Point(16, 47)
		Me.txtTablespoon.Name = "txtTablespoon"
		Me.txtTablespoon.Size = New System.Drawing.Size(112, 20)
		Me.txtTablespoon.TabIndex = 2
		'
		'btTablespoon
		'
		Me.btTablespoon.Location = New System.Drawing.Point(136, 46)
		Me.btTablespoon.Name = "btTablespoon"
		Me.btTablespoon.Size = New System.Drawing.Size(120, 23)
		Me.btTablespoon.TabIndex = 3
		Me.btTablespoon.Text = "Tablespoons"
		'
		'txtFluidOunce
		'
		Me.txtFluidOunce.Location = New System.Drawing.Point(16, 77)
		Me.txtFluidOunce.Name = "txtFluidOunce"
		Me.txtFluidOunce.Size = New System.Drawing.Size(112, 20)
		Me.txtFluidOunce.TabIndex = 4
		'
		'btFluidOunce
		'
		Me.btFluidOunce.Location = New System.Drawing.Point(136, 76)
		Me.btFluidOunce.Name = "btFluidOunce"
		Me.btFluidOunce.Size = New System.Drawing.Size(120, 23)
		Me.btFluidOunce.TabIndex = 5
		Me.btFluidOunce.Text = "Fluid ounces"
		'
		'txtCup
		'
		Me.txtCup.Location = New System.Drawing.Point(16, 107)
		Me.txtCup.Name = "txtCup"
		Me.txtCup.Size = New System.Drawing.Size(112, 20)
		Me.txtCup.TabIndex = 6
		'
		'btCup
		'
		Me.btCup.Location = New System.Drawing.Point(136, 106)
		Me.btCup.Name = "btCup"
		Me.btCup.Size = New System.Drawing.Size(120, 23)
		Me.btCup.TabIndex = 7
		Me.btCup.Text = "Cups"
		'
		'txtPint
		'
		Me.txtPint.Location = New System.Drawing.Point(16, 137)
		Me.txtPint.Name = "txtPint"
		Me.txtPint.Size = New System.Drawing.Size(112, 20)
		Me.txtPint.TabIndex = 8
		'
		'btPint
		'
		Me.btPint.Location = New System.Drawing.Point(136, 136)
		Me.btPint.Name = "btPint"
		Me.btPint.Size = New System.Drawing.Size(120, 23)
		Me.btPint.TabIndex = 9
		Me.btPint.Text = "Pints"
		'
		'txtQuart
		'
		Me.txtQuart.Location = New System.Drawing.Point(16, 167)
		Me.txtQuart.Name = "txtQuart"
		Me.txtQuart.Size = New System.Drawing.Size(112, 20)
		Me.txtQuart.TabIndex = 10
		'
		'btQuart
		'
		Me.btQuart.Location = New System.Drawing.Point(136, 166)
		Me.btQuart.Name = "btQuart"
		Me.btQuart.Size = New System.Drawing.Size(120, 23)
		Me.btQuart.TabIndex = 11
		Me.btQuart.Text = "Quarts"
		'
		'txtGallon
		'
		Me.txtGallon.Location = New System.Drawing.Point(16, 197)
		Me.txtGallon.Name = "txtGallon"
		Me.txtGallon.Size = New System.Drawing.Size(112, 20)
		Me.txtGallon.TabIndex = 12
		'
		'btGallon
		'
		Me.btGallon.Location = New System.Drawing.Point(136, 196)
		Me.btGallon.Name = "btGallon"
		Me.btGallon.Size = New System.Drawing.Size(120, 23)
		Me.btGallon.TabIndex = 13
		Me.btGallon.Text = "Gallons"
		'
		'txtPeck
		'
		Me.txtPeck.Location = New System.Drawing.Point(16, 227)
		Me.txtPeck.Name = "txtPeck"
		Me.txtPeck.Size = New System.Drawing.Size(112, 20)
		Me.txtPeck.TabIndex = 14
		'
		'btPeck
		'
		Me.btPeck.Location = New System.Drawing.Point(136, 226)
		Me.btPeck.Name = "btPeck"
		Me.btPeck.Size = New System.Drawing.Size(120, 23)
		Me.btPeck.TabIndex = 15
		Me.btPeck.Text = "Pecks"
		'
		'txtBushel
		'
		Me.txtBushel.Location = New System.Drawing.Point(16, 257)
		Me.txtBushel.Name = "txtBushel"
		Me.txtBushel.Size = New System.Drawing.Size(112, 20)
		Me.txtBushel.TabIndex = 16
		'
		'btBushel
		'
		Me.btBushel.Location = New System.Drawing.Point(136, 256)
		Me.btBushel.Name = "btBushel"
		Me.btBushel.Size = New System.Drawing.Size(120, 23)
		Me.btBushel.TabIndex = 17
		Me.btBushel.Text = "Bushels"
		'
		'txtBarrel
		'
		Me.txtBarrel.Location = New System.Drawing.Point(16, 287)
		Me.txtBarrel.Name = "txtBarrel"
		Me.txtBarrel.Size = New System.Drawing.Size(112, 20)
		Me.txtBarrel.TabIndex = 18
		'
		'btBarrel
		'
		Me.btBarrel.Location = New System.Drawing.Point(136, 286)
		Me.btBarrel.Name = "btBarrel"
		Me.btBarrel.Size = New System.Drawing.Size(120, 23)
		Me.btBarrel.TabIndex = 19
		Me.btBarrel.Text = "Barrels"
		'
		'txtMilliliter
		'
		Me.txtMilliliter.Location = New System.Drawing.Point(280, 17)
		Me.txtMilliliter.Name = "txtMilliliter"
		Me.txtMilliliter.Size = New System.Drawing.Size(112, 20)
		Me.txtMilliliter.TabIndex = 20
		'
		'btMilliliter
		'
		Me.btMilliliter.Location = New System.Drawing.Point(400, 16)
		Me.btMilliliter.Name = "btMilliliter"
		Me.btMilliliter.Size = New System.Drawing.Size(120, 23)
		Me.btMilliliter.TabIndex = 21
		Me.btMilliliter.Text = "Millilitres"
		'
		'txtCentiliter
		'
		Me.txtCentiliter.Location = New System.Drawing.Point(280, 47)
		Me.txtCentiliter.Name = "txtCentiliter"
		Me.txtCentiliter.Size = New System.Drawing.Size(112, 20)
		Me.txtCentiliter.TabIndex = 22
		'
		'btCentiliter
		'
		Me.btCentiliter.Location = New System.Drawing.Point(400, 46)
		Me.btCentiliter.Name = "btCentiliter"
		Me.btCentiliter.Size = New System.Drawing.Size(120, 23)
		Me.btCentiliter.TabIndex = 23
		Me.btCentiliter.Text = "Centilitres"
		'
		'txtDeciliter
		'
		Me.txtDeciliter.Location = New System.Drawing.Point(280, 77)
		Me.txtDeciliter.Name = "txtDeciliter"
		Me.txtDeciliter.Size = New System.Drawing.Size(112, 20)
		Me.txtDeciliter.TabIndex = 24
		'
		'btDeciliter
		'
		Me.btDeciliter.Location = New System.Drawing.Point(400, 76)
		Me.btDeciliter.Name = "btDeciliter"
		Me.btDeciliter.Size = New System.Drawing.Size(120, 23)
		Me.btDeciliter.TabIndex = 25
		Me.btDeciliter.Text = "Decilitres"
		'
		'txtLiter
		'
		Me.txtLiter.Location = New System.Drawing.Point(280, 107)
		Me.txtLiter.Name = "txtLiter"
		Me.txtLiter.Size = New System.Drawing.Size(112, 20)
		Me.txtLiter.TabIndex = 26
		'
		'btLiter
		'
		Me.btLiter.Location = New System.Drawing.Point(400, 106)
		Me.btLiter.Name = "btLiter"
		Me.btLiter.Size = New System.Drawing.Size(120, 23)
		Me.btLiter.TabIndex = 27
		Me.btLiter.Text = "Litres"
		'
		'TabVolume
		'
		Me.TabVolume.Controls.Add(Me.txtCubicInches)
		Me.TabVolume.Controls.Add(Me.btCubicInches)
		Me.TabVolume.Controls.Add(Me.txtCubicFeet)
		Me.TabVolume.Controls.Add(Me.btCubicFeet)
		Me.TabVolume.Controls.Add(Me.txtCubicYards)
		Me.TabVolume.Controls.Add(Me.btCubicYards)
		Me.TabVolume.Controls.Add(Me.txtCubicMM)
		Me.TabVolume.Controls.Add(Me.btCubicMM)
		Me.TabVolume.Controls.Add(Me.txtCubicCM)
		Me.TabVolume.Controls.Add(Me.btCubicCM)
		Me.TabVolume.Controls.Add(Me.txtCubicDM)
		Me.TabVolume.Controls.Add(Me.btCubicDM)
		Me.TabVolume.Controls.Add(Me.txtCubicMeter)
		Me.TabVolume.Controls.Add(Me.btCubicMeter)
		Me.TabVolume.Location = New System.Drawing.Point(4, 22)
		Me.TabVolume.Name = "TabVolume"
		Me.TabVolume.Size = New System.Drawing.Size(552, 354)
		Me.TabVolume.TabIndex = 5
		Me.TabVolume.Text = "Volume"
		'
		'txtCubicInches
		'
		Me.txtCubicInches.Location = New System.Drawing.Point(16, 17)
		Me.txtCubicInches.Name = "txtCubicInches"
		Me.txtCubicInches.Size = New System.Drawing.Size(112, 20)
		Me.txtCubicInches.TabIndex = 0
		'
		'btCubicInches
		'
		Me.btCubicInches.Location = New System.Drawing.Point(136, 16)
		Me.btCubicInches.Name = "btCubicInches"
		Me.btCubicInches.Size = New System.Drawing.Size(120, 23)
		Me.btCubicInches.TabIndex = 1
		Me.btCubicInches.Text = "Cubic inches"
		'
		'txtCubicFeet
		'
		Me.txtCubicFeet.Location = New System.Drawing.Point(16, 47)
		Me.txtCubicFeet.Name = "txtCubicFeet"
		Me.txtCubicFeet.Size = New System.Drawing.Size(112, 20)
		Me.txtCubicFeet.TabIndex = 2
		'
		'btCubicFeet
		'
		Me.btCubicFeet.Location = New System.Drawing.Point(136, 46)
		Me.btCubicFeet.Name = "btCubicFeet"
		Me.btCubicFeet.Size = New System.Drawing.Size(120, 23)
		Me.btCubicFeet.TabIndex = 3
		Me.btCubicFeet.Text = "Cubic feet"
		'
		'txtCubicYards
		'
		Me.txtCubicYards.Location = New System.Drawing.Point(16, 77)
		Me.txtCubicYards.Name = "txtCubicYards"
		Me.txtCubicYards.Size = New System.Drawing.Size(112, 20)
		Me.txtCubicYards.TabIndex = 4
		'
		'btCubicYards
		'
		Me.btCubicYards.Location = New System.Drawing.Point(136, 76)
		Me.btCubicYards.Name = "btCubicYards"
		Me.btCubicYards.Size = New System.Drawing.Size(120, 23)
		Me.btCubicYards.TabIndex = 5
		Me.btCubicYards.Text = "Cubic yards"
		'
		'txtCubicMM
		'
		Me.txtCubicMM.Location = New System.Drawing.Point(280, 17)
		Me.txtCubicMM.Name = "txtCubicMM"
		Me.txtCubicMM.Size = New System.Drawing.Size(112, 20)
		Me.txtCubicMM.TabIndex = 6
		'
		'btCubicMM
		'
		Me.btCubicMM.Location = New System.Drawing.Point(400, 16)
		Me.btCubicMM.Name = "btCubicMM"
		Me.btCubicMM.Size = New System.Drawing.Size(120, 23)
		Me.btCubicMM.TabIndex = 7
		Me.btCubicMM.Text = "Cubic millimetres"
		'
		'txtCubicCM
		'
		Me.txtCubicCM.Location = New System.Drawing.Point(280, 47)
		Me.txtCubicCM.Name = "txtCubicCM"
		Me.txtCubicCM.Size = New System.Drawing.Size(112, 20)
		Me.txtCubicCM.TabIndex = 8
		'
		'btCubicCM
		'
		Me.btCubicCM.Location = New System.Drawing.Point(400, 46)
		Me.btCubicCM.Name = "btCubicCM"
		Me.btCubicCM.Size = New System.Drawing.Size(120, 23)
		Me.btCubicCM.TabIndex = 9
		Me.btCubicCM.Text = "Cubic centimetres"
		'
		'txtCubicDM
		'
		Me.txtCubicDM.Location = New System.Drawing.Point(280, 77)
		Me.txtCubicDM.Name = "txtCubicDM"
		Me.txtCubicDM.Size = New System.Drawing.Size(112, 20)
		Me.txtCubicDM.TabIndex = 10
		'
		'btCubicDM
		'
		Me.btCubicDM.Location = New System.Drawing.Point(400, 76)
		Me.btCubicDM.Name = "btCubicDM"
		Me.btCubicDM.Size = New System.Drawing.Size(120, 23)
		Me.btCubicDM.TabIndex = 11
		Me.btCubicDM.Text = "Cubic decimetres"
		'
		'txtCubicMeter
		'
		Me.txtCubicMeter.Location = New System.Drawing.Point(280, 107)
		Me.txtCubicMeter.Name = "txtCubicMeter"
		Me.txtCubicMeter.Size = New System.Drawing.Size(112, 20)
		Me.txtCubicMeter.TabIndex = 12
		'
		'btCubicMeter
		'
		Me.btCubicMeter.Location = New System.Drawing.Point(400, 106)
		Me.btCubicMeter.Name = "btCubicMeter"
		Me.btCubicMeter.Size = New System.Drawing.Size(120, 23)
		Me.btCubicMeter.TabIndex = 13
		Me.btCubicMeter.Text = "Cubic metres"
		'
		'TabComp
		'
		Me.TabComp.Controls.Add(Me.txtBit)
		Me.TabComp.Controls.Add(Me.btBit)
		Me.TabComp.Controls.Add(Me.txtByte)
		Me.TabComp.Controls.Add(Me.btByte)
		Me.TabComp.Controls.Add(Me.txtKilo)
		Me.TabComp.Controls.Add(Me.btKilo)
		Me.TabComp.Controls.Add(Me.txtMega)
		Me.TabComp.Controls.Add(Me.btMega)
		Me.TabComp.Controls.Add(Me.txtGiga)
		Me.TabComp.Controls.Add(Me.btGiga)
		Me.TabComp.Controls.Add(Me.txtTera)
		Me.TabComp.Controls.Add(Me.btTera)
		Me.TabComp.Controls.Add(Me.txtPeta)
		Me.TabComp.Controls.Add(Me.btPeta)
		Me.TabComp.Location = New System.Drawing.Point(4, 22)
		Me.TabComp.Name = "TabComp"
		Me.TabComp.Size = New System.Drawing.Size(552, 354)
		Me.TabComp.TabIndex = 6
		Me.TabComp.Text = "Storage"
		'
		'txtBit
		'
		Me.txtBit.Location = New System.Drawing.Point(16, 17)
		Me.txtBit.Name = "txtBit"
		Me.txtBit.Size = New System.Drawing.Size(112, 20)
		Me.txtBit.TabIndex = 0
		'
		'btBit
		'
		Me.btBit.Location = New System.Drawing.Point(136, 16)
		Me.btBit.Name = "btBit"
		Me.btBit.Size = New System.Drawing.Size(120, 23)
		Me.btBit.TabIndex = 1
		Me.btBit.Text = "Bits"
		'
		'txtByte
		'
		Me.txtByte.Location = New System.Drawing.Point(16, 47)
		Me.txtByte.Name = "txtByte"
		Me.txtByte.Size = New System.Drawing.Size(112, 20)
		Me.txtByte.TabIndex = 2
		'
		'btByte
		'
		Me.btByte.Location = New System.Drawing.Point(136, 46)
		Me.btByte.Name = "btByte"
		Me.btByte.Size = New System.Drawing.Size(120, 23)
		Me.btByte.TabIndex = 3
		Me.btByte.Text = "Bytes"
		'
		'txtKilo
		'
		Me.txtKilo.Location = New System.Drawing.Point(16, 77)
		Me.txtKilo.Name = "txtKilo"
		Me.txtKilo.Size = New System.Drawing.Size(112, 20)
		Me.txtKilo.TabIndex = 4
		'
		'btKilo
		'
		Me.btKilo.Location = New System.Drawing.Point(136, 76)
		Me.btKilo.Name = "btKilo"
		Me.btKilo.Size = New System.Drawing.Size(120, 23)
		Me.btKilo.TabIndex = 5
		Me.btKilo.Text = "Kilobytes"
		'
		'txtMega
		'
		Me.txtMega.Location = New System.Drawing.Point(16, 107)
		Me.txtMega.Name = "txtMega"
		Me.txtMega.Size = New System.Drawing.Size(112, 20)
		Me.txtMega.TabIndex = 6
		'
		'btMega
		'
		Me.btMega.Location = New System.Drawing.Point(136, 106)
		Me.btMega.Name = "btMega"
		Me.btMega.Size = New System.Drawing.Size(120, 23)
		Me.btMega.TabIndex = 7
		Me.btMega.Text = "Megabytes"
		'
		'txtGiga
		'
		Me.txtGiga.Location = New System.Drawing.Point(16, 137)
		Me.txtGiga.Name = "txtGiga"
		Me.txtGiga.Size = New System.Drawing.Size(112, 20)
		Me.txtGiga.TabIndex = 8
		'
		'btGiga
		'
		Me.btGiga.Location = New System.Drawing.Point(136, 136)
		Me.btGiga.Name = "btGiga"
		Me.btGiga.Size = New System.Drawing.Size(120, 23)
		Me.btGiga.TabIndex = 9
		Me.btGiga.Text = "Gigabytes"
		'
		'txtTera
		'
		Me.txtTera.Location = New System.Drawing.Point(16, 167)
		Me.txtTera.Name = "txtTera"
		Me.txtTera.Size = New System.Drawing.Size(112, 20)
		Me.txtTera.TabIndex = 10
		'
		'btTera
		'
		Me.btTera.Location = New System.Drawing.Point(136, 166)
		Me.btTera.Name = "btTera"
		Me.btTera.Size = New System.Drawing.Size(120, 23)
		Me.btTera.TabIndex = 11
		Me.btTera.Text = "Terabytes"
		'
		'txtPeta
		'
		Me.txtPeta.Location = New System.Drawing.Point(16, 197)
		Me.txtPeta.Name = "txtPeta"
		Me.txtPeta.Size = New System.Drawing.Size(112, 20)
		Me.txtPeta.TabIndex = 12
		'
		'btPeta
		'
		Me.btPeta.Location = New System.Drawing.Point(136, 196)
		Me.btPeta.Name = "btPeta"
		Me.btPeta.Size = New System.Drawing.Size(120, 23)
		Me.btPeta.TabIndex = 13
		Me.btPeta.Text = "Petabytes"
		'
		'TabMenu
		'
		Me.TabMenu.Controls.Add(Me.Panel1)
		Me.TabMenu.Controls.Add(Me.lnkAbout)
		Me.TabMenu.Controls.Add(Me.Label25)
		Me.TabMenu.Location = New System.Drawing.Point(4, 22)
		Me.TabMenu.Name = "TabMenu"
		Me.TabMenu.Size = New System.Drawing.Size(552, 354)
		Me.TabMenu.TabIndex = 7
		Me.TabMenu.Text = "Menu"
		'
		'Label25
		'
		Me.Label25.Location = New System.Drawing.Point(16, 16)
		Me.Label25.Name = "Label25"
		Me.Label25.Size = New System.Drawing.Size(400, 23)
		Me.Label25.TabIndex = 0
		Me.Label25.Text = "Northwind Tools - Calc JaldeVik"
		'
		'lnkAbout
		'
		Me.lnkAbout.Location = New System.Drawing.Point(16, 48)
		Me.lnkAbout.Name = "lnkAbout"
		Me.lnkAbout.Size = New System.Drawing.Size(100, 23)
		Me.lnkAbout.TabIndex = 1
		Me.lnkAbout.Text = "About"
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.LinkLabel1)
		Me.Panel1.Controls.Add(Me.Label12)
		Me.Panel1.Location = New System.Drawing.Point(16, 80)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(400, 72)
		Me.Panel1.TabIndex = 2
		Me.Panel1.Visible = False
		'
		'Label12
		'
		Me.Label12.Location = New System.Drawing.Point(8, 8)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(384, 23)
		Me.Label12.TabIndex = 0
		Me.Label12.Text = "Northwind Tools - Calc JaldeVik"
		'
		'LinkLabel1
		'
		Me.LinkLabel1.Location = New System.Drawing.Point(8, 40)
		Me.LinkLabel1.Name = "LinkLabel1"
		Me.LinkLabel1.Size = New System.Drawing.Size(384, 23)
		Me.LinkLabel1.TabIndex = 1
		Me.LinkLabel1.Text = "www.calcitconverter.example"
		'
		'frmMain
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(560, 380)
		Me.Controls.Add(Me.TabStrip)
		Me.Name = "frmMain"
		Me.Text = "Northwind Tools - Calc JaldeVik"
		Me.TabStrip.ResumeLayout(False)
		Me.TabLength.ResumeLayout(False)
		Me.tpgArea.ResumeLayout(False)
		Me.TabMass.ResumeLayout(False)
		Me.TabTemp.ResumeLayout(False)
		Me.TabCapacity.ResumeLayout(False)
		Me.TabVolume.ResumeLayout(False)
		Me.TabComp.ResumeLayout(False)
		Me.TabMenu.ResumeLayout(False)
		Me.Panel1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
