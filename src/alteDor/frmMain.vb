Imports System.Math
Imports System.Windows.Forms

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are WithEvents fields, so any Handles clause that names a field stays bound through
    ''' it. Assigning a new control to a field unhooks the handlers from the old control and hooks
    ''' them to the new one. Renaming a field breaks every Handles clause that names it.
    ''' </summary>
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' Length page. Only the leading number of a typed value is converted, and the typed text is
    ''' left as written. For example, pressing btFeet with "2 ft" keeps "2 ft" in txtFeet and writes
    ''' 24 (2 × 12) into txtInches.
    ''' </summary>
    Friend WithEvents TabLength As System.Windows.Forms.TabPage
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' Press in ConverterTests treats a button's Parent as its TabPage and that page's Parent as
    ''' this TabControl. Each bt button therefore has to sit directly on its page, and each page
    ''' directly in this strip. Wrapping a button in a panel or group box breaks that cast.
    ''' </summary>
    Friend WithEvents TabStrip As System.Windows.Forms.TabControl
    ''' <summary>
    ''' Clicking this link marks it visited before the site is launched. LinkVisited therefore stays
    ''' set even when the launch throws, which ConverterTests checks by catching a Win32Exception.
    ''' </summary>
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Sits on TabMenu. Clicking it makes Panel1 visible, which ConverterTests checks after
    ''' bringing TabMenu forward.
    ''' </summary>
    Friend WithEvents lnkAbout As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' On each page, a unit has a txt box and a bt button with the same suffix, such as txtSk and
    ''' btSk. When adding or renaming a unit, keep both suffixes matched so the pair stays readable.
    ''' </summary>
    Friend WithEvents txtSk As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Area examples: 1 hectare gives 100 in txtAre and 10000 in txtSmeter, and 1 acre gives 4840
    ''' in txtSy and 43560 in txtSf.
    ''' </summary>
    Friend WithEvents txtHectare As System.Windows.Forms.TextBox
    Friend WithEvents txtAre As System.Windows.Forms.TextBox
    Friend WithEvents txtSmeter As System.Windows.Forms.TextBox
    Friend WithEvents btSk As System.Windows.Forms.Button
    Friend WithEvents btHectare As System.Windows.Forms.Button
    Friend WithEvents btAre As System.Windows.Forms.Button
    Friend WithEvents btSmeter As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtScm As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents btScm As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtSmm As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents btSmm As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSm As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents btSm As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAcre As System.Windows.Forms.TextBox
    Friend WithEvents btAcre As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtSy As System.Windows.Forms.TextBox
    Friend WithEvents btSy As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtSf As System.Windows.Forms.TextBox
    Friend WithEvents btSf As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Typing 648 here and pressing btSi gives 4.5 in txtSf (648 / 144) and 0.5 in txtSy (648 /
    ''' 1296). Like length, area keeps the typed text: "9 sq ft" pressed with btSf stays as written
    ''' and yields 1 in txtSy.
    ''' </summary>
    Friend WithEvents txtSi As System.Windows.Forms.TextBox
    Friend WithEvents btSi As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' This page uses the tpg prefix while the other pages use Tab. Refer to it by the name as
    ''' written.
    ''' </summary>
    Friend WithEvents tpgArea As System.Windows.Forms.TabPage
    Friend WithEvents TabMenu As System.Windows.Forms.TabPage
    Friend WithEvents Label25 As System.Windows.Forms.Label
    ''' <summary>
    ''' The storage page runs from bit through peta. Each unit has one button and one text box,
    ''' declared in the same order.
    ''' </summary>
    Friend WithEvents btPeta As System.Windows.Forms.Button
    Friend WithEvents btTera As System.Windows.Forms.Button
    Friend WithEvents btGiga As System.Windows.Forms.Button
    Friend WithEvents btMega As System.Windows.Forms.Button
    Friend WithEvents btKilo As System.Windows.Forms.Button
    Friend WithEvents btByte As System.Windows.Forms.Button
    Friend WithEvents btBit As System.Windows.Forms.Button
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents btCubicMeter As System.Windows.Forms.Button
    Friend WithEvents btCubicDM As System.Windows.Forms.Button
    Friend WithEvents btCubicCM As System.Windows.Forms.Button
    Friend WithEvents btCubicMM As System.Windows.Forms.Button
    Friend WithEvents btCubicYards As System.Windows.Forms.Button
    Friend WithEvents btCubicFeet As System.Windows.Forms.Button
    Friend WithEvents btCubicInches As System.Windows.Forms.Button
    Friend WithEvents txtCubicMeter As System.Windows.Forms.TextBox
    Friend WithEvents txtCubicDM As System.Windows.Forms.TextBox
    Friend WithEvents txtCubicCM As System.Windows.Forms.TextBox
    Friend WithEvents txtCubicMM As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Volume examples: 1 cubic foot gives 1728 in txtCubicInches. 23328 cubic inches give 13.5 in
    ''' txtCubicFeet (23328 / 1728) and 0.5 in txtCubicYards (13.5 / 27).
    ''' </summary>
    Friend WithEvents txtCubicYards As System.Windows.Forms.TextBox
    Friend WithEvents txtCubicFeet As System.Windows.Forms.TextBox
    Friend WithEvents txtCubicInches As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents TabComp As System.Windows.Forms.TabPage
    Friend WithEvents TabVolume As System.Windows.Forms.TabPage
    Friend WithEvents TabCapacity As System.Windows.Forms.TabPage
    Friend WithEvents TabTemp As System.Windows.Forms.TabPage
    Friend WithEvents TabMass As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Capacity example: 1 pint gives 0.5 in txtQuart and 0.0625 in txtPeck, one sixteenth of a
    ''' peck.
    ''' </summary>
    Friend WithEvents txtPeck As System.Windows.Forms.TextBox
    Friend WithEvents btLiter As System.Windows.Forms.Button
    Friend WithEvents btDeciliter As System.Windows.Forms.Button
    Friend WithEvents btCentiliter As System.Windows.Forms.Button
    Friend WithEvents btMilliliter As System.Windows.Forms.Button
    Friend WithEvents btBarrel As System.Windows.Forms.Button
    Friend WithEvents btBushel As System.Windows.Forms.Button
    Friend WithEvents btPeck As System.Windows.Forms.Button
    Friend WithEvents btGallon As System.Windows.Forms.Button
    Friend WithEvents btQuart As System.Windows.Forms.Button
    Friend WithEvents btPint As System.Windows.Forms.Button
    Friend WithEvents btCup As System.Windows.Forms.Button
    Friend WithEvents btFluidOunce As System.Windows.Forms.Button
    Friend WithEvents btTablespoon As System.Windows.Forms.Button
    Friend WithEvents btTeaspoon As System.Windows.Forms.Button
    Friend WithEvents txtLiter As System.Windows.Forms.TextBox
    Friend WithEvents txtDeciliter As System.Windows.Forms.TextBox
    Friend WithEvents txtCentiliter As System.Windows.Forms.TextBox
    Friend WithEvents txtMilliliter As System.Windows.Forms.TextBox
    Friend WithEvents txtBarrel As System.Windows.Forms.TextBox
    Friend WithEvents txtBushel As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Pressing btGallon with 1 gives 4 quarts, 8 pints and 768 teaspoons. With an empty box, every
    ''' other text box on TabCapacity is set to 0, because text with no leading number converts as
    ''' zero.
    ''' </summary>
    Friend WithEvents txtGallon As System.Windows.Forms.TextBox
    Friend WithEvents txtQuart As System.Windows.Forms.TextBox
    Friend WithEvents txtPint As System.Windows.Forms.TextBox
    Friend WithEvents txtCup As System.Windows.Forms.TextBox
    Friend WithEvents txtFluidOunce As System.Windows.Forms.TextBox
    Friend WithEvents txtTablespoon As System.Windows.Forms.TextBox
    Friend WithEvents txtTeaspoon As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    ''' <summary>
    ''' The temperature page holds only three units, each with its own text box and button.
    ''' </summary>
    Friend WithEvents txtKelvin As System.Windows.Forms.TextBox
    Friend WithEvents txtCelsius As System.Windows.Forms.TextBox
    Friend WithEvents txtFahrenheit As System.Windows.Forms.TextBox
    Friend WithEvents btKelvin As System.Windows.Forms.Button
    Friend WithEvents btCelsius As System.Windows.Forms.Button
    Friend WithEvents btFahrenheit As System.Windows.Forms.Button
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtMetricTon As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtKilogram As System.Windows.Forms.TextBox
    Friend WithEvents txtGram As System.Windows.Forms.TextBox
    Friend WithEvents txtLongTon As System.Windows.Forms.TextBox
    Friend WithEvents btInches As System.Windows.Forms.Button
    Friend WithEvents txtShortTon As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Mass examples: 1 pound gives 16 in txtOunce and 7000 in txtGrain. Also, 8 ounces give 0.5
    ''' pound and 0.00025 short ton, which puts a short ton at 2000 pounds.
    ''' </summary>
    Friend WithEvents txtPound As System.Windows.Forms.TextBox
    Friend WithEvents txtOunce As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The box whose button was pressed turns PaleTurquoise, and the others on the same page go
    ''' back to White. Highlights on other pages are left alone. So txtGrain stays highlighted while
    ''' length buttons are pressed, and clears only when another mass button such as btPound is
    ''' pressed.
    ''' </summary>
    Friend WithEvents txtGrain As System.Windows.Forms.TextBox
    Friend WithEvents txtInches As System.Windows.Forms.TextBox
    Friend WithEvents btMetricTon As System.Windows.Forms.Button
    Friend WithEvents btKilogram As System.Windows.Forms.Button
    Friend WithEvents btGram As System.Windows.Forms.Button
    Friend WithEvents btFeet As System.Windows.Forms.Button
    Friend WithEvents btLongTon As System.Windows.Forms.Button
    Friend WithEvents btShortTon As System.Windows.Forms.Button
    Friend WithEvents btPound As System.Windows.Forms.Button
    Friend WithEvents btYard As System.Windows.Forms.Button
    Friend WithEvents btOunce As System.Windows.Forms.Button
    Friend WithEvents btGrain As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents btChains As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents btFurlongs As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents btMiles As System.Windows.Forms.Button
    ''' <summary>
    ''' Pressing btMiles with 1 gives 63360 in txtInches, 1609344 in txtMm and 1.609344 in txtKm.
    ''' The last two differ by exactly a factor of 1000000.
    ''' </summary>
    Friend WithEvents txtKm As System.Windows.Forms.TextBox
    Friend WithEvents txtHm As System.Windows.Forms.TextBox
    Friend WithEvents txtDam As System.Windows.Forms.TextBox
    Friend WithEvents txtM As System.Windows.Forms.TextBox
    Friend WithEvents txtMm As System.Windows.Forms.TextBox
    Friend WithEvents txtDm As System.Windows.Forms.TextBox
    Friend WithEvents txtCm As System.Windows.Forms.TextBox
    Friend WithEvents txtMiles As System.Windows.Forms.TextBox
    Friend WithEvents btMm As System.Windows.Forms.Button
    Friend WithEvents txtFurlongs As System.Windows.Forms.TextBox
    Friend WithEvents txtChains As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Under a locale that writes decimals with a comma, results still use a point, and a
    ''' fractional result still converts onward correctly. For example, 18 inches give 1.5 in
    ''' txtFeet and 0.5 in txtYard, as they do under the default locale.
    ''' </summary>
    Friend WithEvents txtYard As System.Windows.Forms.TextBox
    Friend WithEvents btCm As System.Windows.Forms.Button
    Friend WithEvents txtFeet As System.Windows.Forms.TextBox
    Friend WithEvents btKm As System.Windows.Forms.Button
    Friend WithEvents btHm As System.Windows.Forms.Button
    Friend WithEvents btDam As System.Windows.Forms.Button
    Friend WithEvents btDm As System.Windows.Forms.Button
    ''' <summary>
    ''' ConverterTests reaches each unit by control names built from "txt" or "bt" plus the unit.
    ''' Renaming a pair's control names, not only the fields, therefore also breaks those tests.
    ''' </summary>
    Friend WithEvents btM As System.Windows.Forms.Button

    ''' <summary>
    ''' Until this field is assigned, it is Nothing. Any code that walks or disposes it must allow
    ''' for that case.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

End Class
