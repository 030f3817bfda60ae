' Two sets of button handlers convert a typed amount across related units on the main form: one
' set for liquid and dry capacity, one for cubic volume. Each click colours the clicked unit's box
' PaleTurquoise and every other box in its group White. It then stores a unit code in the
' form-level field opt and passes the clicked box's text, with that code, to CCapacity or CVolume.
' Every property of the new object is copied back into the group's boxes, including the box that
' was typed into, so one entry refreshes the whole group. The two groups reuse the same code
' numbers, so a value of opt only has meaning together with the class it is handed to.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Converts the amount in the quart box into every capacity unit. The steps run in a fixed
    ''' order: highlight, set opt, build CCapacity, copy the results, then release. If the CCapacity
    ''' constructor throws, the colours have already changed but no box text has been rewritten.
    ''' </summary>
    Private Sub btQuart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btQuart.Click
        txtTeaspoon.BackColor = System.Drawing.Color.White
        txtTablespoon.BackColor = System.Drawing.Color.White
        txtFluidOunce.BackColor = System.Drawing.Color.White
        txtCup.BackColor = System.Drawing.Color.White
        txtPint.BackColor = System.Drawing.Color.White
        ' Only the source box is tinted, so the colour shows which box the current figures were
        ' calculated from. All fourteen boxes are reset first, which clears the tint left by
        ' whichever button was pressed before.
        txtQuart.BackColor = System.Drawing.Color.PaleTurquoise
        txtGallon.BackColor = System.Drawing.Color.White
        txtPeck.BackColor = System.Drawing.Color.White
        txtBushel.BackColor = System.Drawing.Color.White
        txtBarrel.BackColor = System.Drawing.Color.White
        txtMilliliter.BackColor = System.Drawing.Color.White
        txtCentiliter.BackColor = System.Drawing.Color.White
        txtDeciliter.BackColor = System.Drawing.Color.White
        txtLiter.BackColor = System.Drawing.Color.White

        ' The opt field is shared by all handlers in this file and is overwritten on every click.
        ' Setting it just before the constructor call keeps the code matched to this button,
        ' whatever the last click left in it. For CCapacity, 5 marks the input as quarts.
        opt = 5
        ' The text is passed as it stands. How empty or non-numeric text is handled is up to
        ' CCapacity.
        Dim nObj As New CCapacity(txtQuart.Text, opt)
        ' The assignments fill boxes from properties of the same object, so every box shows a
        ' value derived from one input and one unit code.
        txtTeaspoon.Text = nObj.teaspoon
        txtTablespoon.Text = nObj.tablespoon
        txtFluidOunce.Text = nObj.fluidOunce
        txtCup.Text = nObj.cup
        txtPint.Text = nObj.pint
        ' This writes the quart value back into the box the input came from, replacing the user's
        ' text with the object's own figure for that unit.
        txtQuart.Text = nObj.quart
        txtGallon.Text = nObj.gallon
        txtPeck.Text = nObj.peck
        txtBushel.Text = nObj.bushel
        txtBarrel.Text = nObj.barrel
        txtMilliliter.Text = nObj.milliliter
        txtCentiliter.Text = nObj.centiliter
        txtDeciliter.Text = nObj.deciliter
        txtLiter.Text = nObj.liter

        ' Clearing the only reference makes the converter unreachable before the collection on the
        ' next line runs. Each click builds a fresh object, so nothing is carried over to the next
        ' conversion.
        nObj = Nothing
        ' This forces a garbage collection after every conversion, so each click also pays the
        ' cost of a full collection.
        GC.Collect()
    End Sub

    ''' <summary>
    ''' This is the same sequence as the quart handler, with the gallon box as both the source and
    ''' the highlighted box.
    ''' </summary>
    Private Sub btGallon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btGallon.Click
        txtTeaspoon.BackColor = System.Drawing.Color.White
        txtTablespoon.BackColor = System.Drawing.Color.White
        txtFluidOunce.BackColor = System.Drawing.Color.White
        txtCup.BackColor = System.Drawing.Color.White
        txtPint.BackColor = System.Drawing.Color.White
        txtQuart.BackColor = System.Drawing.Color.White
        txtGallon.BackColor = System.Drawing.Color.PaleTurquoise
        txtPeck.BackColor = System.Drawing.Color.White
        txtBushel.BackColor = System.Drawing.Color.White
        txtBarrel.BackColor = System.Drawing.Color.White
        txtMilliliter.BackColor = System.Drawing.Color.White
        txtCentiliter.BackColor = System.Drawing.Color.White
        txtDeciliter.BackColor = System.Drawing.Color.White
        txtLiter.BackColor = System.Drawing.Color.White

        ' For CCapacity, 6 marks the input as gallons. If this code and the source box on the next
        ' line disagree, every box is filled from a wrongly read amount.
        opt = 6
        Dim nObj As New CCapacity(txtGallon.Text, opt)
        txtTeaspoon.Text = nObj.teaspoon
        txtTablespoon.Text = nObj.tablespoon
        txtFluidOunce.Text = nObj.fluidOunce
        txtCup.Text = nObj.cup
        txtPint.Text = nObj.pint
        txtQuart.Text = nObj.quart
        txtGallon.Text = nObj.gallon
        txtPeck.Text = nObj.peck
        txtBushel.Text = nObj.bushel
        txtBarrel.Text = nObj.barrel
        txtMilliliter.Text = nObj.milliliter
        txtCentiliter.Text = nObj.centiliter
        txtDeciliter.Text = nObj.deciliter
        txtLiter.Text = nObj.liter

        nObj = Nothing
        GC.Collect()
    End Sub

    ''' <summary>
    ''' This is the same sequence as the other capacity handlers, with the peck box as the source
    ''' and the highlighted box.
    ''' </summary>
    Private Sub btPeck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPeck.Click
        txtTeaspoon.BackColor = System.Drawing.Color.White
        txtTablespoon.BackColor = System.Drawing.Color.White
        txtFluidOunce.BackColor = System.Drawing.Color.White
        txtCup.BackColor = System.Drawing.Color.White
        txtPint.BackColor = System.Drawing.Color.White
        txtQuart.BackColor = System.Drawing.Color.White
        txtGallon.BackColor = System.Drawing.Color.White
        txtPeck.BackColor = System.Drawing.Color.PaleTurquoise
        txtBushel.BackColor = System.Drawing.Color.White
        txtBarrel.BackColor = System.Drawing.Color.White
        txtMilliliter.BackColor = System.Drawing.Color.White
        txtCentiliter.BackColor = System.Drawing.Color.White
        txtDeciliter.BackColor = System.Drawing.Color.White
        txtLiter.BackColor = System.Drawing.Color.White

        ' For CCapacity, 7 marks the input as pecks. The code must stay paired with txtPeck.Text
        ' in the constructor call.
        opt = 7
        Dim nObj As New CCapacity(txtPeck.Text, opt)
        txtTeaspoon.Text = nObj.teaspoon
        txtTablespoon.Text = nObj.tablespoon
        txtFluidOunce.Text = nObj.fluidOunce
        txtCup.Text = nObj.cup
        txtPint.Text = nObj.pint
        txtQuart.Text = nObj.quart
        txtGallon.Text = nObj.gallon
        txtPeck.Text = nObj.peck
        txtBushel.Text = nObj.bushel
        txtBarrel.Text = nObj.barrel
        txtMilliliter.Text = nObj.milliliter
        txtCentiliter.Text = nObj.centiliter
        txtDeciliter.Text = nObj.deciliter
        txtLiter.Text = nObj.liter

        nObj = Nothing
        GC.Collect()
    End Sub

    ''' <summary>
    ''' This is the same sequence as the other capacity handlers, with the bushel box as the source
    ''' and the highlighted box.
    ''' </summary>
    Private Sub btBushel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBushel.Click
        txtTeaspoon.BackColor = System.Drawing.Color.White
        txtTablespoon.BackColor = System.Drawing.Color.White
        txtFluidOunce.BackColor = System.Drawing.Color.White
        txtCup.BackColor = System.Drawing.Color.White
        txtPint.BackColor = System.Drawing.Color.White
        txtQuart.BackColor = System.Drawing.Color.White
        txtGallon.BackColor = System.Drawing.Color.White
        txtPeck.BackColor = System.Drawing.Color.White
        txtBushel.BackColor = System.Drawing.Color.PaleTurquoise
        txtBarrel.BackColor = System.Drawing.Color.White
        txtMilliliter.BackColor = System.Drawing.Color.White
        txtCentiliter.BackColor = System.Drawing.Color.White
        txtDeciliter.BackColor = System.Drawing.Color.White
        txtLiter.BackColor = System.Drawing.Color.White

        ' For CCapacity, 8 marks the input as bushels.
        opt = 8
        Dim nObj As New CCapacity(txtBushel.Text, opt)
        txtTeaspoon.Text = nObj.teaspoon
        txtTablespoon.Text = nObj.tablespoon
        txtFluidOunce.Text = nObj.fluidOunce
        txtCup.Text = nObj.cup
        txtPint.Text = nObj.pint
        txtQuart.Text = nObj.quart
        txtGallon.Text = nObj.gallon
        txtPeck.Text = nObj.peck
        txtBushel.Text = nObj.bushel
        txtBarrel.Text = nObj.barrel
        txtMilliliter.Text = nObj.milliliter
        txtCentiliter.Text = nObj.centiliter
        txtDeciliter.Text = nObj.deciliter
        txtLiter.Text = nObj.liter

        nObj = Nothing
        GC.Collect()
    End Sub

    ''' <summary>
    ''' This is the same sequence as the other capacity handlers, with the barrel box as the source
    ''' and the highlighted box.
    ''' </summary>
    Private Sub btBarrel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBarrel.Click
        txtTeaspoon.BackColor = System.Drawing.Color.White
        txtTablespoon.BackColor = System.Drawing.Color.White
        txtFluidOunce.BackColor = System.Drawing.Color.White
        txtCup.BackColor = System.Drawing.Color.White
        txtPint.BackColor = System.Drawing.Color.White
        txtQuart.BackColor = System.Drawing.Color.White
        txtGallon.BackColor = System.Drawing.Color.White
        txtPeck.BackColor = System.Drawing.Color.White
        txtBushel.BackColor = System.Drawing.Color.White
        txtBarrel.BackColor = System.Drawing.Color.PaleTurquoise
        txtMilliliter.BackColor = System.Drawing.Color.White
        txtCentiliter.BackColor = System.Drawing.Color.White
        txtDeciliter.BackColor = System.Drawing.Color.White
        txtLiter.BackColor = System.Drawing.Color.White

        ' For CCapacity, 9 marks the input as barrels.
        opt = 9
        Dim nObj As New CCapacity(txtBarrel.Text, opt)
        txtTeaspoon.Text = nObj.teaspoon
        txtTablespoon.Text = nObj.tablespoon
        txtFluidOunce.Text = nObj.fluidOunce
        txtCup.Text = nObj.cup
        txtPint.Text = nObj.pint
        txtQuart.Text = nObj.quart
        txtGallon.Text = nObj.gallon
        txtPeck.Text = nObj.peck
        txtBushel.Text = nObj.bushel
        txtBarrel.Text = nObj.barrel
        txtMilliliter.Text = nObj.milliliter
        txtCentiliter.Text = nObj.centiliter
        txtDeciliter.Text = nObj.deciliter
        txtLiter.Text = nObj.liter

        nObj = Nothing
        GC.Collect()
    End Sub

    ''' <summary>
    ''' This is the same sequence as the other capacity handlers, with the milliliter box as the
    ''' source. The metric boxes sit in the same group as the cup, pint and gallon boxes, so a
    ''' metric entry also refreshes those.
    ''' </summary>
    Private Sub btMilliliter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMilliliter.Click
        txtTeaspoon.BackColor = System.Drawing.Color.White
        txtTablespoon.BackColor = System.Drawing.Color.White
        txtFluidOunce.BackColor = System.Drawing.Color.White
        txtCup.BackColor = System.Drawing.Color.White
        txtPint.BackColor = System.Drawing.Color.White
        txtQuart.BackColor = System.Drawing.Color.White
        txtGallon.BackColor = System.Drawing.Color.White
        txtPeck.BackColor = System.Drawing.Color.White
        txtBushel.BackColor = System.Drawing.Color.White
        txtBarrel.BackColor = System.Drawing.Color.White
        txtMilliliter.BackColor = System.Drawing.Color.PaleTurquoise
        txtCentiliter.BackColor = System.Drawing.Color.White
        txtDeciliter.BackColor = System.Drawing.Color.White
        txtLiter.BackColor = System.Drawing.Color.White

        ' For CCapacity, 10 marks the input as milliliters. The metric codes continue the same
        ' numbering as the other capacity units, so they must not collide with codes used for
        ' other capacity units.
        opt = 10
        Dim nObj As New CCapacity(txtMilliliter.Text, opt)
        txtTeaspoon.Text = nObj.teaspoon
        txtTablespoon.Text = nObj.tablespoon
        txtFluidOunce.Text = nObj.fluidOunce
        txtCup.Text = nObj.cup
        txtPint.Text = nObj.pint
        txtQuart.Text = nObj.quart
        txtGallon.Text = nObj.gallon
        txtPeck.Text = nObj.peck
        txtBushel.Text = nObj.bushel
        txtBarrel.Text = nObj.barrel
        txtMilliliter.Text = nObj.milliliter
        txtCentiliter.Text = nObj.centiliter
        txtDeciliter.Text = nObj.deciliter
        txtLiter.Text = nObj.liter

        nObj = Nothing
        GC.Collect()
    End Sub

    ''' <summary>
    ''' This is the same sequence as the other capacity handlers, with the centiliter box as the
    ''' source and the highlighted box.
    ''' </summary>
    Private Sub btCentiliter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCentiliter.Click
        txtTeaspoon.BackColor = System.Drawing.Color.White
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
        txtCentiliter.BackColor = System.Drawing.Color.PaleTurquoise
        txtDeciliter.BackColor = System.Drawing.Color.White
        txtLiter.BackColor = System.Drawing.Color.White

        ' For CCapacity, 11 marks the input as centiliters.
        opt = 11
        Dim nObj As New CCapacity(txtCentiliter.Text, opt)
        txtTeaspoon.Text = nObj.teaspoon
        txtTablespoon.Text = nObj.tablespoon
        txtFluidOunce.Text = nObj.fluidOunce
        txtCup.Text = nObj.cup
        txtPint.Text = nObj.pint
        txtQuart.Text = nObj.quart
        txtGallon.Text = nObj.gallon
        txtPeck.Text = nObj.peck
        txtBushel.Text = nObj.bushel
        txtBarrel.Text = nObj.barrel
        txtMilliliter.Text = nObj.milliliter
        txtCentiliter.Text = nObj.centiliter
        txtDeciliter.Text = nObj.deciliter
        txtLiter.Text = nObj.liter

        nObj = Nothing
        GC.Collect()
    End Sub

    ''' <summary>
    ''' This is the same sequence as the other capacity handlers, with the deciliter box as the
    ''' source and the highlighted box.
    ''' </summary>
    Private Sub btDeciliter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDeciliter.Click
        txtTeaspoon.BackColor = System.Drawing.Color.White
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
        txtDeciliter.BackColor = System.Drawing.Color.PaleTurquoise
        txtLiter.BackColor = System.Drawing.Color.White

        ' For CCapacity, 12 marks the input as deciliters.
        opt = 12
        Dim nObj As New CCapacity(txtDeciliter.Text, opt)
        txtTeaspoon.Text = nObj.teaspoon
        txtTablespoon.Text = nObj.tablespoon
        txtFluidOunce.Text = nObj.fluidOunce
        txtCup.Text = nObj.cup
        txtPint.Text = nObj.pint
        txtQuart.Text = nObj.quart
        txtGallon.Text = nObj.gallon
        txtPeck.Text = nObj.peck
        txtBushel.Text = nObj.bushel
        txtBarrel.Text = nObj.barrel
        txtMilliliter.Text = nObj.milliliter
        txtCentiliter.Text = nObj.centiliter
        txtDeciliter.Text = nObj.deciliter
        txtLiter.Text = nObj.liter

        nObj = Nothing
        GC.Collect()
    End Sub

    ''' <summary>
    ''' This is the same sequence as the other capacity handlers, with the liter box as the source
    ''' and the highlighted box.
    ''' </summary>
    Private Sub btLiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLiter.Click
        txtTeaspoon.BackColor = System.Drawing.Color.White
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
        txtLiter.BackColor = System.Drawing.Color.PaleTurquoise

        ' For CCapacity, 13 marks the input as liters, the highest capacity code used in this
        ' file.
        opt = 13
        Dim nObj As New CCapacity(txtLiter.Text, opt)
        txtTeaspoon.Text = nObj.teaspoon
        txtTablespoon.Text = nObj.tablespoon
        txtFluidOunce.Text = nObj.fluidOunce
        txtCup.Text = nObj.cup
        txtPint.Text = nObj.pint
        txtQuart.Text = nObj.quart
        txtGallon.Text = nObj.gallon
        txtPeck.Text = nObj.peck
        txtBushel.Text = nObj.bushel
        txtBarrel.Text = nObj.barrel
        txtMilliliter.Text = nObj.milliliter
        txtCentiliter.Text = nObj.centiliter
        txtDeciliter.Text = nObj.deciliter
        txtLiter.Text = nObj.liter

        nObj = Nothing
        GC.Collect()
    End Sub

    ''' <summary>
    ''' This starts the cubic-volume group. It follows the same highlight, code, construct, copy and
    ''' release order as the capacity group, but only covers the seven cubic boxes and uses CVolume.
    ''' Capacity boxes keep their text and colours.
    ''' </summary>
    Private Sub btCubicInches_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCubicInches.Click
        ' Only the seven cubic boxes are recoloured, so a highlight in the capacity group stays as
        ' it was.
        txtCubicInches.BackColor = System.Drawing.Color.PaleTurquoise
        txtCubicFeet.BackColor = System.Drawing.Color.White
        txtCubicYards.BackColor = System.Drawing.Color.White
        txtCubicMM.BackColor = System.Drawing.Color.White
        txtCubicCM.BackColor = System.Drawing.Color.White
        txtCubicDM.BackColor = System.Drawing.Color.White
        txtCubicMeter.BackColor = System.Drawing.Color.White

        ' The volume codes start again at 0 and reuse the field opt. For example, 5 means quarts
        ' for CCapacity but cubic decimeters for CVolume. A code must never be copied from one
        ' group's handler to the other's.
        opt = 0
        ' The cubic-inch text is handed to CVolume, which interprets it according to code 0.
        Dim nObj As New CVolume(txtCubicInches.Text, opt)
        ' As in the capacity handlers, this writes the source box's own unit back into it,
        ' replacing the user's text with the object's figure.
        txtCubicInches.Text = nObj.cubicInches
        txtCubicFeet.Text = nObj.cubicFoot
        txtCubicYards.Text = nObj.cubicYard
        txtCubicMM.Text = nObj.cubicMillimeter
        txtCubicCM.Text = nObj.cubicCentimeter
        ' The properties cubicDecimeter and cubicMeter fill txtCubicDM and txtCubicMeter. Keep
        ' these pairings when the properties or boxes change, because nothing else ties them
        ' together.
        txtCubicDM.Text = nObj.cubicDecimeter
        txtCubicMeter.Text = nObj.cubicMeter
        ' This drops the reference so the collection on the next line can reclaim the converter.
        nObj = Nothing
        GC.Collect()
    End Sub

    ''' <summary>
    ''' This is the same sequence as the cubic-inch handler, with the cubic-feet box as the source
    ''' and the highlighted box.
    ''' </summary>
    Private Sub btCubicFeet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCubicFeet.Click
        txtCubicInches.BackColor = System.Drawing.Color.White
        txtCubicFeet.BackColor = System.Drawing.Color.PaleTurquoise
        txtCubicYards.BackColor = System.Drawing.Color.White
        txtCubicMM.BackColor = System.Drawing.Color.White
        txtCubicCM.BackColor = System.Drawing.Color.White
        txtCubicDM.BackColor = System.Drawing.Color.White
        txtCubicMeter.BackColor = System.Drawing.Color.White

        ' For CVolume, 1 marks the input as cubic feet.
        opt = 1
        Dim nObj As New CVolume(txtCubicFeet.Text, opt)
        txtCubicInches.Text = nObj.cubicInches
        ' The property read here is cubicFoot, which is singular, while the box is txtCubicFeet.
        ' Keep this pairing if either name changes.
        txtCubicFeet.Text = nObj.cubicFoot
        txtCubicYards.Text = nObj.cubicYard
        txtCubicMM.Text = nObj.cubicMillimeter
        txtCubicCM.Text = nObj.cubicCentimeter
        txtCubicDM.Text = nObj.cubicDecimeter
        txtCubicMeter.Text = nObj.cubicMeter
        nObj = Nothing
        GC.Collect()
    End Sub

	''' <summary>
	''' This is the same sequence as the other volume handlers, with the cubic-yards box as the
	''' source and the highlighted box.
	''' </summary>
	Private Sub btCubicYards_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCubicYards.Click
		txtCubicInches.BackColor = System.Drawing.Color.White
		txtCubicFeet.BackColor = System.Drawing.Color.White
		txtCubicYards.BackColor = System.Drawing.Color.PaleTurquoise
		txtCubicMM.BackColor = System.Drawing.Color.White
		txtCubicCM.BackColor = System.Drawing.Color.White
		txtCubicDM.BackColor = System.Drawing.Color.White
		txtCubicMeter.BackColor = System.Drawing.Color.White

		' For CVolume, 2 marks the input as cubic yards.
		opt = 2
		Dim nObj As New CVolume(txtCubicYards.Text, opt)
		txtCubicInches.Text = nObj.cubicInches
		txtCubicFeet.Text = nObj.cubicFoot
		txtCubicYards.Text = nObj.cubicYard
		txtCubicMM.Text = nObj.cubicMillimeter
		txtCubicCM.Text = nObj.cubicCentimeter
		txtCubicDM.Text = nObj.cubicDecimeter
		txtCubicMeter.Text = nObj.cubicMeter
		nObj = Nothing
		GC.Collect()
	End Sub

	''' <summary>
	''' This is the same sequence as the other volume handlers, with the cubic-millimeter box as the
	''' source and the highlighted box.
	''' </summary>
	Private Sub btCubicMM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCubicMM.Click
		txtCubicInches.BackColor = System.Drawing.Color.White
		txtCubicFeet.BackColor = System.Drawing.Color.White
		txtCubicYards.BackColor = System.Drawing.Color.White
		txtCubicMM.BackColor = System.Drawing.Color.PaleTurquoise
		txtCubicCM.BackColor = System.Drawing.Color.White
		txtCubicDM.BackColor = System.Drawing.Color.White
		txtCubicMeter.BackColor = System.Drawing.Color.White

		' For CVolume, 3 marks the input as cubic millimeters.
		opt = 3
		Dim nObj As New CVolume(txtCubicMM.Text, opt)
		txtCubicInches.Text = nObj.cubicInches
		txtCubicFeet.Text = nObj.cubicFoot
		txtCubicYards.Text = nObj.cubicYard
		txtCubicMM.Text = nObj.cubicMillimeter
		txtCubicCM.Text = nObj.cubicCentimeter
		txtCubicDM.Text = nObj.cubicDecimeter
		txtCubicMeter.Text = nObj.cubicMeter
		nObj = Nothing
		GC.Collect()
	End Sub

	''' <summary>
	''' This is the same sequence as the other volume handlers, with the cubic-centimeter box as the
	''' source and the highlighted box.
	''' </summary>
	Private Sub btCubicCM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCubicCM.Click
		txtCubicInches.BackColor = System.Drawing.Color.White
		txtCubicFeet.BackColor = System.Drawing.Color.White
		txtCubicYards.BackColor = System.Drawing.Color.White
		txtCubicMM.BackColor = System.Drawing.Color.White
		txtCubicCM.BackColor = System.Drawing.Color.PaleTurquoise
		txtCubicDM.BackColor = System.Drawing.Color.White
		txtCubicMeter.BackColor = System.Drawing.Color.White

		' For CVolume, 4 marks the input as cubic centimeters.
		opt = 4
		Dim nObj As New CVolume(txtCubicCM.Text, opt)
		txtCubicInches.Text = nObj.cubicInches
		txtCubicFeet.Text = nObj.cubicFoot
		txtCubicYards.Text = nObj.cubicYard
		txtCubicMM.Text = nObj.cubicMillimeter
		txtCubicCM.Text = nObj.cubicCentimeter
		txtCubicDM.Text = nObj.cubicDecimeter
		txtCubicMeter.Text = nObj.cubicMeter
		nObj = Nothing
		GC.Collect()
	End Sub

	''' <summary>
	''' This is the same sequence as the other volume handlers, with the cubic-decimeter box as the
	''' source and the highlighted box.
	''' </summary>
	Private Sub btCubicDM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCubicDM.Click
		txtCubicInches.BackColor = System.Drawing.Color.White
		txtCubicFeet.BackColor = System.Drawing.Color.White
		txtCubicYards.BackColor = System.Drawing.Color.White
		txtCubicMM.BackColor = System.Drawing.Color.White
		txtCubicCM.BackColor = System.Drawing.Color.White
		txtCubicDM.BackColor = System.Drawing.Color.PaleTurquoise
		txtCubicMeter.BackColor = System.Drawing.Color.White

		' For CVolume, 5 marks the input as cubic decimeters. The same number means quarts in the
		' capacity group.
		opt = 5
		Dim nObj As New CVolume(txtCubicDM.Text, opt)
		txtCubicInches.Text = nObj.cubicInches
		txtCubicFeet.Text = nObj.cubicFoot
		txtCubicYards.Text = nObj.cubicYard
		txtCubicMM.Text = nObj.cubicMillimeter
		txtCubicCM.Text = nObj.cubicCentimeter
		txtCubicDM.Text = nObj.cubicDecimeter
		txtCubicMeter.Text = nObj.cubicMeter
		nObj = Nothing
		GC.Collect()
	End Sub

	''' <summary>
	''' This is the same sequence as the other volume handlers, with the cubic-meter box as the
	''' source and the highlighted box.
	''' </summary>
	Private Sub btCubicMeter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCubicMeter.Click
		txtCubicInches.BackColor = System.Drawing.Color.White
		txtCubicFeet.BackColor = System.Drawing.Color.White
		txtCubicYards.BackColor = System.Drawing.Color.White
		txtCubicMM.BackColor = System.Drawing.Color.White
		txtCubicCM.BackColor = System.Drawing.Color.White
		txtCubicDM.BackColor = System.Drawing.Color.White
		txtCubicMeter.BackColor = System.Drawing.Color.PaleTurquoise

		' For CVolume, 6 marks the input as cubic meters, the highest volume code used here. For
		' CCapacity, the same number means gallons.
		opt = 6
		Dim nObj As New CVolume(txtCubicMeter.Text, opt)
		txtCubicInches.Text = nObj.cubicInches
		txtCubicFeet.Text = nObj.cubicFoot
		txtCubicYards.Text = nObj.cubicYard
		txtCubicMM.Text = nObj.cubicMillimeter
		txtCubicCM.Text = nObj.cubicCentimeter
		txtCubicDM.Text = nObj.cubicDecimeter
		' This writes the cubic-meter result back into the box the input came from, which
		' completes the refresh of all seven volume boxes.
		txtCubicMeter.Text = nObj.cubicMeter
		nObj = Nothing
		GC.Collect()
	End Sub
End Class
