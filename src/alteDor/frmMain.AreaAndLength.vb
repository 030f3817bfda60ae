' Handles the area and length conversion buttons of the main form. Each click marks its own
' textbox as the source by tinting it pale turquoise and resetting the rest of its group to white,
' stores a unit code in the form-level opt field, and passes the source box's text with that code
' to a new CArea or CLength object. The handler then copies every other unit's property from that
' object into the matching textbox, so the typed value is left as entered while all the others in
' the group are rewritten. Area handlers touch only the eleven area boxes and length handlers only
' the thirteen length boxes, so each group keeps its own highlight. The opt codes belong to each
' converter separately: 5 selects the txtSmm path of CArea but the txtMiles path of CLength.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Converts from the txtSmm box. The colour reset lists all eleven area boxes and runs before
    ''' the conversion, so whichever area box an earlier click highlighted is cleared before this
    ''' one is marked.
    ''' </summary>
    Private Sub btSmm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSmm.Click
        txtSi.BackColor = Color.White
        txtSf.BackColor = Color.White
        txtSy.BackColor = Color.White
        txtAcre.BackColor = Color.White
        txtSm.BackColor = Color.White
        txtSmm.BackColor = Color.PaleTurquoise
        txtScm.BackColor = Color.White
        txtSmeter.BackColor = Color.White
        txtAre.BackColor = Color.White
        txtHectare.BackColor = Color.White
        txtSk.BackColor = Color.White
        ' Code 5 names txtSmm as the source unit for CArea. The value stays in opt after the
        ' handler ends and replaces whatever code the last click in either group left there.
        opt = 5
        ' The constructor receives the raw Text string, so any parsing of the typed value happens
        ' inside CArea, not in this handler.
        Dim area As New CArea(txtSmm.Text, opt)
        ' All ten other area boxes are filled from the object's properties. txtSmm itself is
        ' skipped, so the user's input is not replaced with a converted-back value.
        txtScm.Text = area.scm
        txtSi.Text = area.si
        txtSmeter.Text = area.smeter
        txtAre.Text = area.are
        txtHectare.Text = area.hectare
        txtSk.Text = area.sk
        txtSf.Text = area.sf
        txtSy.Text = area.sy
        txtAcre.Text = area.acre
        txtSm.Text = area.sm
        ' Clearing the only reference before GC.Collect makes the converter eligible for the
        ' forced full collection. The strings already copied into the textboxes do not keep it
        ' reachable.
        area = Nothing
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Same flow as btSmm_Click, with txtScm as the source box and code 6.
    ''' </summary>
    Private Sub btScm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btScm.Click
        txtSi.BackColor = Color.White
        txtSf.BackColor = Color.White
        txtSy.BackColor = Color.White
        txtAcre.BackColor = Color.White
        txtSm.BackColor = Color.White
        txtSmm.BackColor = Color.White
        txtScm.BackColor = Color.PaleTurquoise
        txtSmeter.BackColor = Color.White
        txtAre.BackColor = Color.White
        txtHectare.BackColor = Color.White
        txtSk.BackColor = Color.White
        ' Code 6 selects the txtScm path of CArea. Changing this number without matching it in
        ' CArea would make the typed value be read as a different unit.
        opt = 6
        Dim area As New CArea(txtScm.Text, opt)
        ' The order of the assignments varies from handler to handler. Each line reads one
        ' property of the already constructed object.
        txtSmm.Text = area.smm
        txtSi.Text = area.si
        txtSmeter.Text = area.smeter
        txtAre.Text = area.are
        txtHectare.Text = area.hectare
        txtSk.Text = area.sk
        txtSf.Text = area.sf
        txtSy.Text = area.sy
        txtAcre.Text = area.acre
        txtSm.Text = area.sm
        area = Nothing
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Converts from txtSmeter with code 7. Apart from the skipped source box, it fills the same
    ''' ten area outputs as the other area handlers.
    ''' </summary>
    Private Sub btSmeter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSmeter.Click
        txtSi.BackColor = Color.White
        txtSf.BackColor = Color.White
        txtSy.BackColor = Color.White
        txtAcre.BackColor = Color.White
        txtSm.BackColor = Color.White
        txtSmm.BackColor = Color.White
        txtScm.BackColor = Color.White
        txtSmeter.BackColor = Color.PaleTurquoise
        txtAre.BackColor = Color.White
        txtHectare.BackColor = Color.White
        txtSk.BackColor = Color.White
        ' Code 7 selects the txtSmeter path of CArea.
        opt = 7
        ' Only the txtSmeter text is passed in. The other boxes' current contents play no part in
        ' the result and are overwritten below.
        Dim area As New CArea(txtSmeter.Text, opt)
        txtScm.Text = area.scm
        txtSmm.Text = area.smm
        txtSi.Text = area.si
        txtAre.Text = area.are
        txtHectare.Text = area.hectare
        txtSk.Text = area.sk
        txtSf.Text = area.sf
        txtSy.Text = area.sy
        txtAcre.Text = area.acre
        txtSm.Text = area.sm
        ' Released and collected the same way as in the other handlers; nothing later in this
        ' method touches the object.
        area = Nothing
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Converts from txtAre with code 8, using the same highlight, convert and copy sequence as the
    ''' other area buttons.
    ''' </summary>
    Private Sub btAre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAre.Click
        txtSi.BackColor = Color.White
        txtSf.BackColor = Color.White
        txtSy.BackColor = Color.White
        txtAcre.BackColor = Color.White
        txtSm.BackColor = Color.White
        txtSmm.BackColor = Color.White
        txtScm.BackColor = Color.White
        txtSmeter.BackColor = Color.White
        txtAre.BackColor = Color.PaleTurquoise
        txtHectare.BackColor = Color.White
        txtSk.BackColor = Color.White
        ' Code 8 selects the txtAre path of CArea.
        opt = 8
        Dim area As New CArea(txtAre.Text, opt)
        ' txtAre is the one area box not written here, because it is the source.
        txtSmeter.Text = area.smeter
        txtScm.Text = area.scm
        txtSmm.Text = area.smm
        txtSi.Text = area.si
        txtHectare.Text = area.hectare
        txtSk.Text = area.sk
        txtSf.Text = area.sf
        txtSy.Text = area.sy
        txtAcre.Text = area.acre
        txtSm.Text = area.sm
        area = Nothing
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Converts from txtHectare with code 9.
    ''' </summary>
    Private Sub btHectare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btHectare.Click
        txtSi.BackColor = Color.White
        txtSf.BackColor = Color.White
        txtSy.BackColor = Color.White
        txtAcre.BackColor = Color.White
        txtSm.BackColor = Color.White
        txtSmm.BackColor = Color.White
        txtScm.BackColor = Color.White
        txtSmeter.BackColor = Color.White
        txtAre.BackColor = Color.White
        txtHectare.BackColor = Color.PaleTurquoise
        txtSk.BackColor = Color.White
        ' Code 9 selects the txtHectare path of CArea.
        opt = 9
        Dim area As New CArea(txtHectare.Text, opt)
        ' The ten outputs cover every area box except txtHectare.
        txtAre.Text = area.are
        txtSmeter.Text = area.smeter
        txtScm.Text = area.scm
        txtSmm.Text = area.smm
        txtSi.Text = area.si
        txtSk.Text = area.sk
        txtSf.Text = area.sf
        txtSy.Text = area.sy
        txtAcre.Text = area.acre
        txtSm.Text = area.sm
        area = Nothing
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Converts from txtSk with code 10, the highest area code used in this form.
    ''' </summary>
    Private Sub btSk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSk.Click
        txtSi.BackColor = Color.White
        txtSf.BackColor = Color.White
        txtSy.BackColor = Color.White
        txtAcre.BackColor = Color.White
        txtSm.BackColor = Color.White
        txtSmm.BackColor = Color.White
        txtScm.BackColor = Color.White
        txtSmeter.BackColor = Color.White
        txtAre.BackColor = Color.White
        txtHectare.BackColor = Color.White
        txtSk.BackColor = Color.PaleTurquoise
        ' Code 10 selects the txtSk path of CArea.
        opt = 10
        Dim area As New CArea(txtSk.Text, opt)
        ' Each output is written from its own property of the single CArea instance built from
        ' txtSk.
        txtHectare.Text = area.hectare
        txtAre.Text = area.are
        txtSmeter.Text = area.smeter
        txtScm.Text = area.scm
        txtSmm.Text = area.smm
        txtSi.Text = area.si
        txtSf.Text = area.sf
        txtSy.Text = area.sy
        txtAcre.Text = area.acre
        txtSm.Text = area.sm
        area = Nothing
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Length conversions follow the same pattern with CLength and the thirteen length boxes. This
    ''' handler takes txtInches as the source with code 0.
    ''' </summary>
    Private Sub btInches_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btInches.Click
        ' Only the length boxes are recoloured, so any area box still highlighted from an earlier
        ' area click keeps its colour.
        txtInches.BackColor = Color.PaleTurquoise
        txtFeet.BackColor = Color.White
        txtYard.BackColor = Color.White
        txtChains.BackColor = Color.White
        txtFurlongs.BackColor = Color.White
        txtMiles.BackColor = Color.White
        txtMm.BackColor = Color.White
        txtCm.BackColor = Color.White
        txtDm.BackColor = Color.White
        txtM.BackColor = Color.White
        txtDam.BackColor = Color.White
        txtHm.BackColor = Color.White
        txtKm.BackColor = Color.White
        ' Code 0 selects the txtInches path of CLength. The numbering restarts here, so codes 5
        ' through 9 also occur in the area handlers but mean different source boxes there.
        opt = 0
        ' Like the area handlers, this passes the text as typed and leaves interpretation of the
        ' number to CLength.
        Dim line As New CLength(txtInches.Text, opt)
        txtFeet.Text = line.feet
        txtYard.Text = line.yard
        txtChains.Text = line.chains
        txtFurlongs.Text = line.furlongs
        txtMiles.Text = line.miles
        ' txtMm is filled from the property milli, the one output whose name does not match its
        ' textbox suffix.
        txtMm.Text = line.milli
        txtCm.Text = line.cm
        txtDm.Text = line.dm
        txtM.Text = line.m
        txtDam.Text = line.dam
        txtHm.Text = line.hm
        txtKm.Text = line.km
        line = Nothing
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Converts from txtFeet with code 1.
    ''' </summary>
    Private Sub btFeet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFeet.Click
        txtInches.BackColor = Color.White
        txtFeet.BackColor = Color.PaleTurquoise
        txtYard.BackColor = Color.White
        txtChains.BackColor = Color.White
        txtFurlongs.BackColor = Color.White
        txtMiles.BackColor = Color.White
        txtMm.BackColor = Color.White
        txtCm.BackColor = Color.White
        txtDm.BackColor = Color.White
        txtM.BackColor = Color.White
        txtDam.BackColor = Color.White
        txtHm.BackColor = Color.White
        txtKm.BackColor = Color.White
        ' Code 1 selects the txtFeet path of CLength.
        opt = 1
        Dim line As New CLength(txtFeet.Text, opt)
        ' All twelve other length boxes are written. txtFeet keeps the user's input.
        txtInches.Text = line.inches
        txtYard.Text = line.yard
        txtChains.Text = line.chains
        txtFurlongs.Text = line.furlongs
        txtMiles.Text = line.miles
        txtMm.Text = line.milli
        txtCm.Text = line.cm
        txtDm.Text = line.dm
        txtM.Text = line.m
        txtDam.Text = line.dam
        txtHm.Text = line.hm
        txtKm.Text = line.km
        line = Nothing
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Converts from txtYard with code 2.
    ''' </summary>
    Private Sub btYard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btYard.Click
        txtInches.BackColor = Color.White
        txtFeet.BackColor = Color.White
        txtYard.BackColor = Color.PaleTurquoise
        txtChains.BackColor = Color.White
        txtFurlongs.BackColor = Color.White
        txtMiles.BackColor = Color.White
        txtMm.BackColor = Color.White
        txtCm.BackColor = Color.White
        txtDm.BackColor = Color.White
        txtM.BackColor = Color.White
        txtDam.BackColor = Color.White
        txtHm.BackColor = Color.White
        txtKm.BackColor = Color.White
        ' Code 2 selects the txtYard path of CLength.
        opt = 2
        Dim line As New CLength(txtYard.Text, opt)
        ' The twelve assignments read independent properties of the one CLength instance built
        ' from txtYard.
        txtFeet.Text = line.feet
        txtInches.Text = line.inches
        txtChains.Text = line.chains
        txtFurlongs.Text = line.furlongs
        txtMiles.Text = line.miles
        txtMm.Text = line.milli
        txtCm.Text = line.cm
        txtDm.Text = line.dm
        txtM.Text = line.m
        txtDam.Text = line.dam
        txtHm.Text = line.hm
        txtKm.Text = line.km
        line = Nothing
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Converts from txtChains with code 3.
    ''' </summary>
    Private Sub btChains_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btChains.Click
        txtInches.BackColor = Color.White
        txtFeet.BackColor = Color.White
        txtYard.BackColor = Color.White
        txtChains.BackColor = Color.PaleTurquoise
        txtFurlongs.BackColor = Color.White
        txtMiles.BackColor = Color.White
        txtMm.BackColor = Color.White
        txtCm.BackColor = Color.White
        txtDm.BackColor = Color.White
        txtM.BackColor = Color.White
        txtDam.BackColor = Color.White
        txtHm.BackColor = Color.White
        txtKm.BackColor = Color.White
        ' Code 3 selects the txtChains path of CLength.
        opt = 3
        Dim line As New CLength(txtChains.Text, opt)
        ' Every length box except txtChains is overwritten, including txtDam, txtHm and txtKm.
        txtYard.Text = line.yard
        txtFeet.Text = line.feet
        txtInches.Text = line.inches
        txtFurlongs.Text = line.furlongs
        txtMiles.Text = line.miles
        txtMm.Text = line.milli
        txtCm.Text = line.cm
        txtDm.Text = line.dm
        txtM.Text = line.m
        txtDam.Text = line.dam
        txtHm.Text = line.hm
        txtKm.Text = line.km
        line = Nothing
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Converts from txtFurlongs with code 4.
    ''' </summary>
    Private Sub btFurlongs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFurlongs.Click
        txtInches.BackColor = Color.White
        txtFeet.BackColor = Color.White
        txtYard.BackColor = Color.White
        txtChains.BackColor = Color.White
        txtFurlongs.BackColor = Color.PaleTurquoise
        txtMiles.BackColor = Color.White
        txtMm.BackColor = Color.White
        txtCm.BackColor = Color.White
        txtDm.BackColor = Color.White
        txtM.BackColor = Color.White
        txtDam.BackColor = Color.White
        txtHm.BackColor = Color.White
        txtKm.BackColor = Color.White
        ' Code 4 selects the txtFurlongs path of CLength.
        opt = 4
        Dim line As New CLength(txtFurlongs.Text, opt)
        ' Outputs run from the neighbouring imperial units outward, then through the metric boxes.
        ' The order has no bearing on the final values shown.
        txtChains.Text = line.chains
        txtYard.Text = line.yard
        txtFeet.Text = line.feet
        txtInches.Text = line.inches
        txtMiles.Text = line.miles
        txtMm.Text = line.milli
        txtCm.Text = line.cm
        txtDm.Text = line.dm
        txtM.Text = line.m
        txtDam.Text = line.dam
        txtHm.Text = line.hm
        txtKm.Text = line.km
        line = Nothing
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Converts from txtMiles with code 5.
    ''' </summary>
    Private Sub btMiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMiles.Click
        txtInches.BackColor = Color.White
        txtFeet.BackColor = Color.White
        txtYard.BackColor = Color.White
        txtChains.BackColor = Color.White
        txtFurlongs.BackColor = Color.White
        txtMiles.BackColor = Color.PaleTurquoise
        txtMm.BackColor = Color.White
        txtCm.BackColor = Color.White
        txtDm.BackColor = Color.White
        txtM.BackColor = Color.White
        txtDam.BackColor = Color.White
        txtHm.BackColor = Color.White
        txtKm.BackColor = Color.White
        ' Code 5 here goes to CLength, so it selects txtMiles. btSmm_Click sends the same number
        ' to CArea, where it means txtSmm.
        opt = 5
        Dim line As New CLength(txtMiles.Text, opt)
        ' Twelve outputs are written, covering every length box except txtMiles.
        txtFurlongs.Text = line.furlongs
        txtChains.Text = line.chains
        txtYard.Text = line.yard
        txtFeet.Text = line.feet
        txtInches.Text = line.inches
        txtMm.Text = line.milli
        txtCm.Text = line.cm
        txtDm.Text = line.dm
        txtM.Text = line.m
        txtDam.Text = line.dam
        txtHm.Text = line.hm
        txtKm.Text = line.km
        line = Nothing
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Converts from txtMm with code 6.
    ''' </summary>
    Private Sub btMm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMm.Click
        txtInches.BackColor = Color.White
        txtFeet.BackColor = Color.White
        txtYard.BackColor = Color.White
        txtChains.BackColor = Color.White
        txtFurlongs.BackColor = Color.White
        txtMiles.BackColor = Color.White
        txtMm.BackColor = Color.PaleTurquoise
        txtCm.BackColor = Color.White
        txtDm.BackColor = Color.White
        txtM.BackColor = Color.White
        txtDam.BackColor = Color.White
        txtHm.BackColor = Color.White
        txtKm.BackColor = Color.White
        ' Code 6 selects the txtMm path of CLength.
        opt = 6
        Dim line As New CLength(txtMm.Text, opt)
        ' Starting with this handler, the metric boxes are filled before the imperial ones, the
        ' reverse of the earlier length handlers. The same twelve boxes end up written.
        txtInches.Text = line.inches
        txtCm.Text = line.cm
        txtDm.Text = line.dm
        txtM.Text = line.m
        txtDam.Text = line.dam
        txtHm.Text = line.hm
        txtKm.Text = line.km
        txtFeet.Text = line.feet
        txtYard.Text = line.yard
        txtChains.Text = line.chains
        txtFurlongs.Text = line.furlongs
        txtMiles.Text = line.miles
        line = Nothing
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Converts from txtCm with code 7.
    ''' </summary>
    Private Sub btCm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCm.Click
        txtInches.BackColor = Color.White
        txtFeet.BackColor = Color.White
        txtYard.BackColor = Color.White
        txtChains.BackColor = Color.White
        txtFurlongs.BackColor = Color.White
        txtMiles.BackColor = Color.White
        txtMm.BackColor = Color.White
        txtCm.BackColor = Color.PaleTurquoise
        txtDm.BackColor = Color.White
        txtM.BackColor = Color.White
        txtDam.BackColor = Color.White
        txtHm.BackColor = Color.White
        txtKm.BackColor = Color.White
        ' Code 7 selects the txtCm path of CLength.
        opt = 7
        Dim line As New CLength(txtCm.Text, opt)
        ' txtMm is filled from milli as in the other length handlers. Only txtCm, the source, is
        ' left unwritten.
        txtMm.Text = line.milli
        txtInches.Text = line.inches
        txtDm.Text = line.dm
        txtM.Text = line.m
        txtDam.Text = line.dam
        txtHm.Text = line.hm
        txtKm.Text = line.km
        txtFeet.Text = line.feet
        txtYard.Text = line.yard
        txtChains.Text = line.chains
        txtFurlongs.Text = line.furlongs
        txtMiles.Text = line.miles
        line = Nothing
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Converts from txtDm with code 8.
    ''' </summary>
    Private Sub btDm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDm.Click
        txtInches.BackColor = Color.White
        txtFeet.BackColor = Color.White
        txtYard.BackColor = Color.White
        txtChains.BackColor = Color.White
        txtFurlongs.BackColor = Color.White
        txtMiles.BackColor = Color.White
        txtMm.BackColor = Color.White
        txtCm.BackColor = Color.White
        txtDm.BackColor = Color.PaleTurquoise
        txtM.BackColor = Color.White
        txtDam.BackColor = Color.White
        txtHm.BackColor = Color.White
        txtKm.BackColor = Color.White
        ' Code 8 selects the txtDm path of CLength.
        opt = 8
        Dim line As New CLength(txtDm.Text, opt)
        ' All length boxes except txtDm receive values from the CLength instance built from
        ' txtDm's text.
        txtCm.Text = line.cm
        txtMm.Text = line.milli
        txtInches.Text = line.inches
        txtM.Text = line.m
        txtDam.Text = line.dam
        txtHm.Text = line.hm
        txtKm.Text = line.km
        txtFeet.Text = line.feet
        txtYard.Text = line.yard
        txtChains.Text = line.chains
        txtFurlongs.Text = line.furlongs
        txtMiles.Text = line.miles
        line = Nothing
        GC.Collect()
    End Sub
    ''' <summary>
    ''' Converts from txtM with code 9, the last length handler in this part of the form.
    ''' </summary>
    Private Sub btM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btM.Click
        txtInches.BackColor = Color.White
        txtFeet.BackColor = Color.White
        txtYard.BackColor = Color.White
        txtChains.BackColor = Color.White
        txtFurlongs.BackColor = Color.White
        txtMiles.BackColor = Color.White
        txtMm.BackColor = Color.White
        txtCm.BackColor = Color.White
        txtDm.BackColor = Color.White
        txtM.BackColor = Color.PaleTurquoise
        txtDam.BackColor = Color.White
        txtHm.BackColor = Color.White
        txtKm.BackColor = Color.White
        ' Code 9 selects the txtM path of CLength.
        opt = 9
        Dim line As New CLength(txtM.Text, opt)
        ' The twelve outputs exclude txtM, so the typed metre value stays exactly as entered.
        txtDm.Text = line.dm
        txtCm.Text = line.cm
        txtMm.Text = line.milli
        txtInches.Text = line.inches
        txtDam.Text = line.dam
        txtHm.Text = line.hm
        txtKm.Text = line.km
        txtFeet.Text = line.feet
        txtYard.Text = line.yard
        txtChains.Text = line.chains
        txtFurlongs.Text = line.furlongs
        txtMiles.Text = line.miles
        ' As in every handler here, the converter is released and a full collection is forced
        ' before returning. The textboxes keep only the copied strings.
        line = Nothing
        GC.Collect()
    End Sub
End Class
