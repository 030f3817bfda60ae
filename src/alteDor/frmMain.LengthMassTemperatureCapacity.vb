' Converts values typed into the main form's length, mass, temperature and capacity boxes into
' every other unit of the same group. Each button handler first puts a PaleTurquoise highlight on
' its own box and sets the rest of its group to White. It then stores a unit code in the
' form-level field opt and builds a CLength, CMass, CTemp or CCapacity from that box's text and
' the code. Finally it copies each converted unit from that object back into the group's text
' boxes. The same code numbers are reused from group to group, so a code only has meaning for the
' converter class it is passed to, and Option Strict Off lets the box text and the returned values
' pass through implicit conversions.
Option Strict Off
Option Explicit On

Imports System


Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
	
	
    'Lengthstuff
    Private Sub btDam_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btDam.Click
        ' All thirteen length boxes are recoloured, not just the box that was highlighted before,
        ' so exactly one box carries the highlight whichever button was pressed last.
        txtInches.BackColor = System.Drawing.Color.White
        txtFeet.BackColor = System.Drawing.Color.White
        txtYard.BackColor = System.Drawing.Color.White
        txtChains.BackColor = System.Drawing.Color.White
        txtFurlongs.BackColor = System.Drawing.Color.White
        txtMiles.BackColor = System.Drawing.Color.White
        txtMm.BackColor = System.Drawing.Color.White
        txtCm.BackColor = System.Drawing.Color.White
        txtDm.BackColor = System.Drawing.Color.White
        txtM.BackColor = System.Drawing.Color.White
        ' PaleTurquoise marks the decametre box as the source that the other twelve length boxes
        ' are about to be derived from.
        txtDam.BackColor = System.Drawing.Color.PaleTurquoise
        txtHm.BackColor = System.Drawing.Color.White
        txtKm.BackColor = System.Drawing.Color.White
        ' opt is a field of the form rather than a local, so the last code chosen stays on the
        ' form after the handler returns; 10 tells CLength that the text is in decametres, and the
        ' next two handlers use 11 and 12.
        opt = 10
        Dim dam As CLength
        ' The raw box text is passed on unparsed, so turning it into a number, and handling empty
        ' or non-numeric text, is left to the CLength constructor; if it raises an exception, the
        ' colours set above have already changed while the other boxes keep their old values.
        dam = New CLength(txtDam.Text, opt)
        ' The source box txtDam is never assigned, so it keeps exactly what was typed while the
        ' twelve other length boxes are overwritten; the mass, temperature and capacity handlers
        ' behave differently here.
        txtM.Text = dam.m
        txtDm.Text = dam.dm
        txtCm.Text = dam.cm
        txtMm.Text = dam.milli
        txtInches.Text = dam.inches
        txtHm.Text = dam.hm
        txtKm.Text = dam.km
        txtFeet.Text = dam.feet
        txtYard.Text = dam.yard
        txtChains.Text = dam.chains
        txtFurlongs.Text = dam.furlongs
        txtMiles.Text = dam.miles
        ' Clearing the reference and calling GC.Collect forces a full garbage collection on every
        ' click; the form reads nothing more from the converter afterwards, because every value
        ' has already been copied into a text box.
        dam = Nothing
        GC.Collect()
    End Sub

    Private Sub btHm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btHm.Click
        txtInches.BackColor = System.Drawing.Color.White
        txtFeet.BackColor = System.Drawing.Color.White
        txtYard.BackColor = System.Drawing.Color.White
        txtChains.BackColor = System.Drawing.Color.White
        txtFurlongs.BackColor = System.Drawing.Color.White
        txtMiles.BackColor = System.Drawing.Color.White
        txtMm.BackColor = System.Drawing.Color.White
        txtCm.BackColor = System.Drawing.Color.White
        txtDm.BackColor = System.Drawing.Color.White
        txtM.BackColor = System.Drawing.Color.White
        txtDam.BackColor = System.Drawing.Color.White
        ' Same sequence as the decametre handler, with the hectometre box highlighted as the
        ' source.
        txtHm.BackColor = System.Drawing.Color.PaleTurquoise
        txtKm.BackColor = System.Drawing.Color.White
        ' Code 11 tells CLength that the text is in hectometres; typing 5 into txtHm and clicking,
        ' for example, builds New CLength("5", 11), and each of the other twelve boxes then
        ' receives one property of that object.
        opt = 11
        Dim Hm As CLength
        Hm = New CLength(txtHm.Text, opt)
        ' Hm.hm is never read, which leaves the typed hectometre text in txtHm untouched.
        txtDam.Text = Hm.dam
        txtM.Text = Hm.m
        txtDm.Text = Hm.dm
        txtCm.Text = Hm.cm
        txtMm.Text = Hm.milli
        txtInches.Text = Hm.inches
        txtKm.Text = Hm.km
        txtFeet.Text = Hm.feet
        txtYard.Text = Hm.yard
        txtChains.Text = Hm.chains
        txtFurlongs.Text = Hm.furlongs
        txtMiles.Text = Hm.miles
        Hm = Nothing
        GC.Collect()
    End Sub

    Private Sub btKm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btKm.Click
        txtInches.BackColor = System.Drawing.Color.White
        txtFeet.BackColor = System.Drawing.Color.White
        txtYard.BackColor = System.Drawing.Color.White
        txtChains.BackColor = System.Drawing.Color.White
        txtFurlongs.BackColor = System.Drawing.Color.White
        txtMiles.BackColor = System.Drawing.Color.White
        txtMm.BackColor = System.Drawing.Color.White
        txtCm.BackColor = System.Drawing.Color.White
        txtDm.BackColor = System.Drawing.Color.White
        txtM.BackColor = System.Drawing.Color.White
        txtDam.BackColor = System.Drawing.Color.White
        txtHm.BackColor = System.Drawing.Color.White
        txtKm.BackColor = System.Drawing.Color.PaleTurquoise
        ' Code 12 marks the text as kilometres, the largest metric length these three handlers
        ' accept as input.
        opt = 12
        Dim Km As CLength
        Km = New CLength(txtKm.Text, opt)
        ' Only the object Km is read from here on, one property per box, so the values shown all
        ' come from a single reading of txtKm.Text.
        txtHm.Text = Km.hm
        txtDam.Text = Km.dam
        txtM.Text = Km.m
        txtDm.Text = Km.dm
        txtCm.Text = Km.cm
        txtMm.Text = Km.milli
        txtInches.Text = Km.inches
        txtFeet.Text = Km.feet
        txtYard.Text = Km.yard
        txtChains.Text = Km.chains
        txtFurlongs.Text = Km.furlongs
        txtMiles.Text = Km.miles
        Km = Nothing
        GC.Collect()
    End Sub


    'Masstuff
    Private Sub btGrain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btGrain.Click
        ' The mass group has eight boxes, grain first; only the box being converted from turns
        ' PaleTurquoise.
        txtGrain.BackColor = System.Drawing.Color.PaleTurquoise
        txtOunce.BackColor = System.Drawing.Color.White
        txtPound.BackColor = System.Drawing.Color.White
        txtShortTon.BackColor = System.Drawing.Color.White
        txtLongTon.BackColor = System.Drawing.Color.White
        txtGram.BackColor = System.Drawing.Color.White
        txtKilogram.BackColor = System.Drawing.Color.White
        txtMetricTon.BackColor = System.Drawing.Color.White
        ' Mass codes run from 0 for grain to 7 for metric ton, in the order the boxes are listed;
        ' because the same numbers also serve as temperature and capacity codes, opt has to be set
        ' in the same handler that passes it to CMass, or a code left by another group would be
        ' used.
        opt = 0
        Dim grain As CMass
        grain = New CMass(txtGrain.Text, opt)
        ' Unlike the length handlers, the mass handlers also overwrite the source box with the
        ' value CMass reports for its own unit, so the typed text is replaced by however the
        ' converter formats it.
        txtGrain.Text = grain.grain
        txtOunce.Text = grain.ounce
        txtPound.Text = grain.pound
        txtShortTon.Text = grain.shortTon
        txtLongTon.Text = grain.longTon
        txtGram.Text = grain.gram
        txtKilogram.Text = grain.kilogram
        txtMetricTon.Text = grain.metricTon
        grain = Nothing
        GC.Collect()
    End Sub

    Private Sub btOunce_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btOunce.Click
        txtGrain.BackColor = System.Drawing.Color.White
        txtOunce.BackColor = System.Drawing.Color.PaleTurquoise
        txtPound.BackColor = System.Drawing.Color.White
        txtShortTon.BackColor = System.Drawing.Color.White
        txtLongTon.BackColor = System.Drawing.Color.White
        txtGram.BackColor = System.Drawing.Color.White
        txtKilogram.BackColor = System.Drawing.Color.White
        txtMetricTon.BackColor = System.Drawing.Color.White
        ' Code 1 marks the text as ounces.
        opt = 1
        Dim ounce As CMass
        ounce = New CMass(txtOunce.Text, opt)
        txtGrain.Text = ounce.grain
        ' txtOunce is refilled from ounce.ounce, so after the click this box shows the converter's
        ' value rather than the raw input.
        txtOunce.Text = ounce.ounce
        txtPound.Text = ounce.pound
        txtShortTon.Text = ounce.shortTon
        txtLongTon.Text = ounce.longTon
        txtGram.Text = ounce.gram
        txtKilogram.Text = ounce.kilogram
        txtMetricTon.Text = ounce.metricTon
        ounce = Nothing
        GC.Collect()
    End Sub

    Private Sub btPound_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btPound.Click
        txtGrain.BackColor = System.Drawing.Color.White
        txtOunce.BackColor = System.Drawing.Color.White
        txtPound.BackColor = System.Drawing.Color.PaleTurquoise
        txtShortTon.BackColor = System.Drawing.Color.White
        txtLongTon.BackColor = System.Drawing.Color.White
        txtGram.BackColor = System.Drawing.Color.White
        txtKilogram.BackColor = System.Drawing.Color.White
        txtMetricTon.BackColor = System.Drawing.Color.White
        ' Typing 2 into txtPound and clicking calls New CMass("2", 2); the two arguments happen to
        ' be equal here, but the first is the quantity and the second is the unit code.
        opt = 2
        Dim pound As CMass
        pound = New CMass(txtPound.Text, opt)
        txtGrain.Text = pound.grain
        txtOunce.Text = pound.ounce
        txtPound.Text = pound.pound
        txtShortTon.Text = pound.shortTon
        txtLongTon.Text = pound.longTon
        txtGram.Text = pound.gram
        txtKilogram.Text = pound.kilogram
        txtMetricTon.Text = pound.metricTon
        pound = Nothing
        GC.Collect()
    End Sub

    Private Sub btShortTon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btShortTon.Click
        txtGrain.BackColor = System.Drawing.Color.White
        txtOunce.BackColor = System.Drawing.Color.White
        txtPound.BackColor = System.Drawing.Color.White
        txtShortTon.BackColor = System.Drawing.Color.PaleTurquoise
        txtLongTon.BackColor = System.Drawing.Color.White
        txtGram.BackColor = System.Drawing.Color.White
        txtKilogram.BackColor = System.Drawing.Color.White
        txtMetricTon.BackColor = System.Drawing.Color.White
        ' Code 3 selects the short ton and code 4 in the next handler selects the long ton, so the
        ' two tons reach CMass as distinct units.
        opt = 3
        Dim shortTon As CMass
        shortTon = New CMass(txtShortTon.Text, opt)
        txtGrain.Text = shortTon.grain
        txtOunce.Text = shortTon.ounce
        txtPound.Text = shortTon.pound
        txtShortTon.Text = shortTon.shortTon
        txtLongTon.Text = shortTon.longTon
        txtGram.Text = shortTon.gram
        txtKilogram.Text = shortTon.kilogram
        txtMetricTon.Text = shortTon.metricTon
        shortTon = Nothing
        GC.Collect()
    End Sub

    Private Sub btLongTon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btLongTon.Click
        txtGrain.BackColor = System.Drawing.Color.White
        txtOunce.BackColor = System.Drawing.Color.White
        txtPound.BackColor = System.Drawing.Color.White
        txtShortTon.BackColor = System.Drawing.Color.White
        txtLongTon.BackColor = System.Drawing.Color.PaleTurquoise
        txtGram.BackColor = System.Drawing.Color.White
        txtKilogram.BackColor = System.Drawing.Color.White
        txtMetricTon.BackColor = System.Drawing.Color.White
        ' Code 4 marks the text as long tons.
        opt = 4
        Dim longTon As CMass
        longTon = New CMass(txtLongTon.Text, opt)
        txtGrain.Text = longTon.grain
        txtOunce.Text = longTon.ounce
        txtPound.Text = longTon.pound
        txtShortTon.Text = longTon.shortTon
        txtLongTon.Text = longTon.longTon
        txtGram.Text = longTon.gram
        txtKilogram.Text = longTon.kilogram
        txtMetricTon.Text = longTon.metricTon
        longTon = Nothing
        GC.Collect()
    End Sub

    Private Sub btGram_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btGram.Click
        txtGrain.BackColor = System.Drawing.Color.White
        txtOunce.BackColor = System.Drawing.Color.White
        txtPound.BackColor = System.Drawing.Color.White
        txtShortTon.BackColor = System.Drawing.Color.White
        txtLongTon.BackColor = System.Drawing.Color.White
        txtGram.BackColor = System.Drawing.Color.PaleTurquoise
        txtKilogram.BackColor = System.Drawing.Color.White
        txtMetricTon.BackColor = System.Drawing.Color.White
        ' Code 5 begins the metric mass units, with gram, kilogram and metric ton at 5, 6 and 7,
        ' all converted by the same CMass class as the imperial ones.
        opt = 5
        Dim gram As CMass
        gram = New CMass(txtGram.Text, opt)
        txtGrain.Text = gram.grain
        txtOunce.Text = gram.ounce
        txtPound.Text = gram.pound
        txtShortTon.Text = gram.shortTon
        txtLongTon.Text = gram.longTon
        txtGram.Text = gram.gram
        txtKilogram.Text = gram.kilogram
        txtMetricTon.Text = gram.metricTon
        gram = Nothing
        GC.Collect()
    End Sub

    Private Sub btKilogram_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btKilogram.Click
        txtGrain.BackColor = System.Drawing.Color.White
        txtOunce.BackColor = System.Drawing.Color.White
        txtPound.BackColor = System.Drawing.Color.White
        txtShortTon.BackColor = System.Drawing.Color.White
        txtLongTon.BackColor = System.Drawing.Color.White
        txtGram.BackColor = System.Drawing.Color.White
        txtKilogram.BackColor = System.Drawing.Color.PaleTurquoise
        txtMetricTon.BackColor = System.Drawing.Color.White
        ' Entering 1 here and clicking builds New CMass("1", 6), and its eight properties refill
        ' all eight mass boxes, the kilogram box included.
        opt = 6
        Dim kilogram As CMass
        kilogram = New CMass(txtKilogram.Text, opt)
        txtGrain.Text = kilogram.grain
        txtOunce.Text = kilogram.ounce
        txtPound.Text = kilogram.pound
        txtShortTon.Text = kilogram.shortTon
        txtLongTon.Text = kilogram.longTon
        txtGram.Text = kilogram.gram
        txtKilogram.Text = kilogram.kilogram
        txtMetricTon.Text = kilogram.metricTon
        kilogram = Nothing
        GC.Collect()
    End Sub

    Private Sub btMetricTon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btMetricTon.Click
        txtGrain.BackColor = System.Drawing.Color.White
        txtOunce.BackColor = System.Drawing.Color.White
        txtPound.BackColor = System.Drawing.Color.White
        txtShortTon.BackColor = System.Drawing.Color.White
        txtLongTon.BackColor = System.Drawing.Color.White
        txtGram.BackColor = System.Drawing.Color.White
        txtKilogram.BackColor = System.Drawing.Color.White
        txtMetricTon.BackColor = System.Drawing.Color.PaleTurquoise
        opt = 7
        Dim metricTon As CMass
        metricTon = New CMass(txtMetricTon.Text, opt)
        txtGrain.Text = metricTon.grain
        txtOunce.Text = metricTon.ounce
        txtPound.Text = metricTon.pound
        txtShortTon.Text = metricTon.shortTon
        txtLongTon.Text = metricTon.longTon
        txtGram.Text = metricTon.gram
        txtKilogram.Text = metricTon.kilogram
        txtMetricTon.Text = metricTon.metricTon
        ' Setting the local to Nothing just before the Sub ends makes no difference to
        ' reachability, since the local goes out of scope anyway; GC.Collect is the only step here
        ' that has an effect.
        metricTon = Nothing
        GC.Collect()
    End Sub


    'TempStuff
    Private Sub btFahrenheit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFahrenheit.Click
        ' The temperature group has only three boxes, with Fahrenheit as the source in this
        ' handler.
        txtFahrenheit.BackColor = System.Drawing.Color.PaleTurquoise
        txtCelsius.BackColor = System.Drawing.Color.White
        txtKelvin.BackColor = System.Drawing.Color.White
        ' Code 0 is reused from the mass group but here tells CTemp the text is in Fahrenheit; the
        ' two handlers below use 1 for Celsius and 2 for Kelvin.
        opt = 0
        Dim fahrenheit As CTemp
        ' CTemp is called the same way as the other converters, text first and code second, but
        ' its properties are read as Fahrenheit, Celsius and Kelvin.
        fahrenheit = New CTemp(txtFahrenheit.Text, opt)
        ' As in the mass group, the source box is overwritten with the converter's own value for
        ' that scale.
        txtFahrenheit.Text = fahrenheit.Fahrenheit
        txtCelsius.Text = fahrenheit.Celsius
        txtKelvin.Text = fahrenheit.Kelvin
        fahrenheit = Nothing
        GC.Collect()
    End Sub

    Private Sub btCelsius_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btCelsius.Click
        txtFahrenheit.BackColor = System.Drawing.Color.White
        txtCelsius.BackColor = System.Drawing.Color.PaleTurquoise
        txtKelvin.BackColor = System.Drawing.Color.White
        ' Code 1 marks the text as degrees Celsius.
        opt = 1
        Dim celsius As CTemp
        ' Entering 100 here, for example, builds New CTemp("100", 1), and all three boxes,
        ' txtCelsius included, are refilled from that object.
        celsius = New CTemp(txtCelsius.Text, opt)
        txtFahrenheit.Text = celsius.Fahrenheit
        txtCelsius.Text = celsius.Celsius
        txtKelvin.Text = celsius.Kelvin
        celsius = Nothing
        GC.Collect()
    End Sub

    Private Sub btKelvin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btKelvin.Click
        txtFahrenheit.BackColor = System.Drawing.Color.White
        txtCelsius.BackColor = System.Drawing.Color.White
        txtKelvin.BackColor = System.Drawing.Color.PaleTurquoise
        ' Code 2 marks the text as Kelvin; the handler makes no range or format check of its own,
        ' so any such check is left to CTemp.
        opt = 2
        Dim kelvin As CTemp
        kelvin = New CTemp(txtKelvin.Text, opt)
        txtFahrenheit.Text = kelvin.Fahrenheit
        txtCelsius.Text = kelvin.Celsius
        txtKelvin.Text = kelvin.Kelvin
        kelvin = Nothing
        GC.Collect()
    End Sub


    'capacitystuff
    Private Sub btTeaspoon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btTeaspoon.Click
        ' The capacity group has fourteen boxes, ten customary units from teaspoon to barrel and
        ' then four metric ones from millilitre to litre, and every one of them is recoloured on
        ' each click.
        txtTeaspoon.BackColor = System.Drawing.Color.PaleTurquoise
        txtTablespoon.BackColor = System.Drawing.Color.White
        txtFluidOunce.BackColor = System.Drawing.Color.White
        txtCup.BackColor = System.Drawing.Color.White
        txtPint.BackColor = System.Drawing.Color.White
        txtQuart.BackColor = System.Drawing.Color.White
        txtGallon.BackColor = System.Drawing.Color.White
        txtPeck.BackColor = System.Drawing.Color.White
        txtBushel.BackColor = System.Drawing.Color.White
        txtBarrel.BackColor = System.Drawing.Color.White
        txtMilliliter.BackColor = System.Drawing.Color.White
        txtCentiliter.BackColor = System.Drawing.Color.White
        txtDeciliter.BackColor = System.Drawing.Color.White
        txtLiter.BackColor = System.Drawing.Color.White
        ' In this file, capacity codes 0 to 4 stand for teaspoon, tablespoon, fluid ounce, cup and
        ' pint, one per handler.
        opt = 0
        Dim teaspoon As CCapacity
        ' A single CCapacity object feeds all fourteen boxes, so every box shows a value derived
        ' from one reading of txtTeaspoon.Text.
        teaspoon = New CCapacity(txtTeaspoon.Text, opt)
        ' The teaspoon box is written back from teaspoon.teaspoon, replacing the typed text with
        ' the converter's value.
        txtTeaspoon.Text = teaspoon.teaspoon
        txtTablespoon.Text = teaspoon.tablespoon
        txtFluidOunce.Text = teaspoon.fluidOunce
        txtCup.Text = teaspoon.cup
        txtPint.Text = teaspoon.pint
        txtQuart.Text = teaspoon.quart
        txtGallon.Text = teaspoon.gallon
        txtPeck.Text = teaspoon.peck
        txtBushel.Text = teaspoon.bushel
        txtBarrel.Text = teaspoon.barrel
        txtMilliliter.Text = teaspoon.milliliter
        txtCentiliter.Text = teaspoon.centiliter
        txtDeciliter.Text = teaspoon.deciliter
        txtLiter.Text = teaspoon.liter
        teaspoon = Nothing
        GC.Collect()
    End Sub

    Private Sub btTablespoon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btTablespoon.Click
        txtTeaspoon.BackColor = System.Drawing.Color.White
        txtTablespoon.BackColor = System.Drawing.Color.PaleTurquoise
        txtFluidOunce.BackColor = System.Drawing.Color.White
        txtCup.BackColor = System.Drawing.Color.White
        txtPint.BackColor = System.Drawing.Color.White
        txtQuart.BackColor = System.Drawing.Color.White
        txtGallon.BackColor = System.Drawing.Color.White
        txtPeck.BackColor = System.Drawing.Color.White
        txtBushel.BackColor = System.Drawing.Color.White
        txtBarrel.BackColor = System.Drawing.Color.White
        txtMilliliter.BackColor = System.Drawing.Color.White
        txtCentiliter.BackColor = System.Drawing.Color.White
        txtDeciliter.BackColor = System.Drawing.Color.White
        txtLiter.BackColor = System.Drawing.Color.White
        ' Code 1 makes CCapacity read the text as tablespoons.
        opt = 1
        Dim tablespoon As CCapacity
        tablespoon = New CCapacity(txtTablespoon.Text, opt)
        txtTeaspoon.Text = tablespoon.teaspoon
        ' As in the teaspoon handler, the source box itself is overwritten with the tablespoon
        ' value returned by the converter.
        txtTablespoon.Text = tablespoon.tablespoon
        txtFluidOunce.Text = tablespoon.fluidOunce
        txtCup.Text = tablespoon.cup
        txtPint.Text = tablespoon.pint
        txtQuart.Text = tablespoon.quart
        txtGallon.Text = tablespoon.gallon
        txtPeck.Text = tablespoon.peck
        txtBushel.Text = tablespoon.bushel
        txtBarrel.Text = tablespoon.barrel
        txtMilliliter.Text = tablespoon.milliliter
        txtCentiliter.Text = tablespoon.centiliter
        txtDeciliter.Text = tablespoon.deciliter
        txtLiter.Text = tablespoon.liter
        tablespoon = Nothing
        GC.Collect()
    End Sub

    Private Sub btFluidOunce_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFluidOunce.Click
        txtTeaspoon.BackColor = System.Drawing.Color.White
        txtTablespoon.BackColor = System.Drawing.Color.White
        txtFluidOunce.BackColor = System.Drawing.Color.PaleTurquoise
        txtCup.BackColor = System.Drawing.Color.White
        txtPint.BackColor = System.Drawing.Color.White
        txtQuart.BackColor = System.Drawing.Color.White
        txtGallon.BackColor = System.Drawing.Color.White
        txtPeck.BackColor = System.Drawing.Color.White
        txtBushel.BackColor = System.Drawing.Color.White
        txtBarrel.BackColor = System.Drawing.Color.White
        txtMilliliter.BackColor = System.Drawing.Color.White
        txtCentiliter.BackColor = System.Drawing.Color.White
        txtDeciliter.BackColor = System.Drawing.Color.White
        txtLiter.BackColor = System.Drawing.Color.White
        ' Code 2 marks the text as fluid ounces; the mass group's code 2 means pounds, which
        ' matters only because opt is shared across groups.
        opt = 2
        Dim fluidOunce As CCapacity
        fluidOunce = New CCapacity(txtFluidOunce.Text, opt)
        txtTeaspoon.Text = fluidOunce.teaspoon
        txtTablespoon.Text = fluidOunce.tablespoon
        txtFluidOunce.Text = fluidOunce.fluidOunce
        txtCup.Text = fluidOunce.cup
        txtPint.Text = fluidOunce.pint
        txtQuart.Text = fluidOunce.quart
        txtGallon.Text = fluidOunce.gallon
        txtPeck.Text = fluidOunce.peck
        txtBushel.Text = fluidOunce.bushel
        txtBarrel.Text = fluidOunce.barrel
        txtMilliliter.Text = fluidOunce.milliliter
        txtCentiliter.Text = fluidOunce.centiliter
        txtDeciliter.Text = fluidOunce.deciliter
        txtLiter.Text = fluidOunce.liter
        fluidOunce = Nothing
        GC.Collect()
    End Sub

    Private Sub btCup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btCup.Click
        txtTeaspoon.BackColor = System.Drawing.Color.White
        txtTablespoon.BackColor = System.Drawing.Color.White
        txtFluidOunce.BackColor = System.Drawing.Color.White
        txtCup.BackColor = System.Drawing.Color.PaleTurquoise
        txtPint.BackColor = System.Drawing.Color.White
        txtQuart.BackColor = System.Drawing.Color.White
        txtGallon.BackColor = System.Drawing.Color.White
        txtPeck.BackColor = System.Drawing.Color.White
        txtBushel.BackColor = System.Drawing.Color.White
        txtBarrel.BackColor = System.Drawing.Color.White
        txtMilliliter.BackColor = System.Drawing.Color.White
        txtCentiliter.BackColor = System.Drawing.Color.White
        txtDeciliter.BackColor = System.Drawing.Color.White
        txtLiter.BackColor = System.Drawing.Color.White
        ' Typing 2 into txtCup and clicking builds New CCapacity("2", 3), and all fourteen
        ' capacity boxes, txtCup included, are refilled from that object.
        opt = 3
        Dim cup As CCapacity
        cup = New CCapacity(txtCup.Text, opt)
        txtTeaspoon.Text = cup.teaspoon
        txtTablespoon.Text = cup.tablespoon
        txtFluidOunce.Text = cup.fluidOunce
        txtCup.Text = cup.cup
        txtPint.Text = cup.pint
        txtQuart.Text = cup.quart
        txtGallon.Text = cup.gallon
        txtPeck.Text = cup.peck
        txtBushel.Text = cup.bushel
        txtBarrel.Text = cup.barrel
        txtMilliliter.Text = cup.milliliter
        txtCentiliter.Text = cup.centiliter
        txtDeciliter.Text = cup.deciliter
        txtLiter.Text = cup.liter
        cup = Nothing
        GC.Collect()
    End Sub

    Private Sub btPint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btPint.Click
        txtTeaspoon.BackColor = System.Drawing.Color.White
        txtTablespoon.BackColor = System.Drawing.Color.White
        txtFluidOunce.BackColor = System.Drawing.Color.White
        txtCup.BackColor = System.Drawing.Color.White
        txtPint.BackColor = System.Drawing.Color.PaleTurquoise
        txtQuart.BackColor = System.Drawing.Color.White
        txtGallon.BackColor = System.Drawing.Color.White
        txtPeck.BackColor = System.Drawing.Color.White
        txtBushel.BackColor = System.Drawing.Color.White
        txtBarrel.BackColor = System.Drawing.Color.White
        txtMilliliter.BackColor = System.Drawing.Color.White
        txtCentiliter.BackColor = System.Drawing.Color.White
        txtDeciliter.BackColor = System.Drawing.Color.White
        txtLiter.BackColor = System.Drawing.Color.White
        ' Code 4 marks the text as pints, the last capacity code used by these handlers.
        opt = 4
        Dim pint As CCapacity
        pint = New CCapacity(txtPint.Text, opt)
        txtTeaspoon.Text = pint.teaspoon
        txtTablespoon.Text = pint.tablespoon
        txtFluidOunce.Text = pint.fluidOunce
        txtCup.Text = pint.cup
        txtPint.Text = pint.pint
        txtQuart.Text = pint.quart
        txtGallon.Text = pint.gallon
        txtPeck.Text = pint.peck
        txtBushel.Text = pint.bushel
        txtBarrel.Text = pint.barrel
        txtMilliliter.Text = pint.milliliter
        txtCentiliter.Text = pint.centiliter
        txtDeciliter.Text = pint.deciliter
        txtLiter.Text = pint.liter
        pint = Nothing
        ' As in every handler, the forced full collection runs only after all the boxes have been
        ' filled, so it has no bearing on the values displayed.
        GC.Collect()
    End Sub

End Class
