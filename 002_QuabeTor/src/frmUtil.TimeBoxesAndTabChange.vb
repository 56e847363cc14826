' Keeps the form's flight-time grid consistent and saves aircraft and airport details when the
' user changes tab. The grid has three groups of time boxes (PIC, SIC, Other) that share the same
' categories. Each category box's change handler may first reset its group total from a
' NORTENEXFunctions call. It then recomputes that category's subtotal across all three groups.
' Each group total's change handler recomputes the grand total from the three group totals, so the
' order is category edit, then group total, then grand total. Two buttons tick or untick every
' entry of clbDelete.
Partial Public Class frmUtil
    Inherits System.Windows.Forms.Form


#Region "Time Textbox Event Handlers"

    ''' <summary>
    ''' The PIC total is overwritten, not incremented, with whatever addPICInitVals returns, and
    ''' only while cb13 is ticked. The Instructor subtotal is recomputed whether or not the box is
    ''' ticked.
    ''' </summary>
    Private Sub tbtPICInstructor_ValueMnPropChanged(ByVal sender As Object) Handles tbtPICInstructor.ValueMnPropChanged
        If cb13.Checked Then tbtPICTotal.ValueMinutes = NORTENEXFunctions.addPICInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Instructor)
    End Sub
    ''' <summary>
    ''' cb14 gates the PIC total for Evaluator in the same way, and cb15 does so for Other in the
    ''' next handler.
    ''' </summary>
    Private Sub tbtPICEvaluator_ValueMnPropChanged(ByVal sender As Object) Handles tbtPICEvaluator.ValueMnPropChanged
        If cb14.Checked Then tbtPICTotal.ValueMinutes = NORTENEXFunctions.addPICInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Evaluator)
    End Sub
    Private Sub tbtPICOther_ValueMnPropChanged(ByVal sender As Object) Handles tbtPICOther.ValueMnPropChanged
        If cb15.Checked Then tbtPICTotal.ValueMinutes = NORTENEXFunctions.addPICInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Other)
    End Sub
    ''' <summary>
    ''' SIC handlers pair cbSIC1 through cbSIC15 with the categories in this order: Night, IFR,
    ''' XCountry, Solo, DualR, SimIFR, Formation, Simulator, Cust01, Cust02, Primary, Secondary,
    ''' Instructor, Evaluator, Other. A new category needs a box, a checkbox at the matching
    ''' position and a case in AddRowsWhenMinutesChange.
    ''' </summary>
    Private Sub tbtSICNight_ValueMnPropChanged(ByVal sender As Object) Handles tbtSICNight.ValueMnPropChanged
        If cbSIC1.Checked Then tbtSICTotal.ValueMinutes = NORTENEXFunctions.addSICInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Night)
    End Sub
    Private Sub tbtSICIFR_ValueMnPropChanged(ByVal sender As Object) Handles tbtSICIFR.ValueMnPropChanged
        If cbSIC2.Checked Then tbtSICTotal.ValueMinutes = NORTENEXFunctions.addSICInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.IFR)
    End Sub
    Private Sub tbtSICXCountry_ValueMnPropChanged(ByVal sender As Object) Handles tbtSICXCountry.ValueMnPropChanged
        If cbSIC3.Checked Then tbtSICTotal.ValueMinutes = NORTENEXFunctions.addSICInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.XCountry)
    End Sub
    Private Sub tbtSICSolo_ValueMnPropChanged(ByVal sender As Object) Handles tbtSICSolo.ValueMnPropChanged
        If cbSIC4.Checked Then tbtSICTotal.ValueMinutes = NORTENEXFunctions.addSICInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Solo)
    End Sub
    Private Sub tbtSICDualR_ValueMnPropChanged(ByVal sender As Object) Handles tbtSICDualR.ValueMnPropChanged
        If cbSIC5.Checked Then tbtSICTotal.ValueMinutes = NORTENEXFunctions.addSICInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.DualR)
    End Sub
    Private Sub tbtSICSimIFR_ValueMnPropChanged(ByVal sender As Object) Handles tbtSICSimIFR.ValueMnPropChanged
        If cbSIC6.Checked Then tbtSICTotal.ValueMinutes = NORTENEXFunctions.addSICInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.SimIFR)
    End Sub
    Private Sub tbtSICFormation_ValueMnPropChanged(ByVal sender As Object) Handles tbtSICFormation.ValueMnPropChanged
        If cbSIC7.Checked Then tbtSICTotal.ValueMinutes = NORTENEXFunctions.addSICInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Formation)
    End Sub
    Private Sub tbtSICSimulator_ValueMnPropChanged(ByVal sender As Object) Handles tbtSICSimulator.ValueMnPropChanged
        If cbSIC8.Checked Then tbtSICTotal.ValueMinutes = NORTENEXFunctions.addSICInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Simulator)
    End Sub
    Private Sub tbtSICCust01_ValueMnPropChanged(ByVal sender As Object) Handles tbtSICCust01.ValueMnPropChanged
        If cbSIC9.Checked Then tbtSICTotal.ValueMinutes = NORTENEXFunctions.addSICInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Cust01)
    End Sub
    Private Sub tbtSICCust02_ValueMnPropChanged(ByVal sender As Object) Handles tbtSICCust02.ValueMnPropChanged
        If cbSIC10.Checked Then tbtSICTotal.ValueMinutes = NORTENEXFunctions.addSICInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Cust02)
    End Sub
    Private Sub tbtSICPrimary_ValueMnPropChanged(ByVal sender As Object) Handles tbtSICPrimary.ValueMnPropChanged
        If cbSIC11.Checked Then tbtSICTotal.ValueMinutes = NORTENEXFunctions.addSICInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Primary)
    End Sub
    Private Sub tbtSICSecondary_ValueMnPropChanged(ByVal sender As Object) Handles tbtSICSecondary.ValueMnPropChanged
        If cbSIC12.Checked Then tbtSICTotal.ValueMinutes = NORTENEXFunctions.addSICInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Secondary)
    End Sub
    ''' <summary>
    ''' PIC and SIC Instructor both pass Instructor, so the same subtotal is rebuilt from all three
    ''' groups whichever one changed.
    ''' </summary>
    Private Sub tbtSICInstructor_ValueMnPropChanged(ByVal sender As Object) Handles tbtSICInstructor.ValueMnPropChanged
        If cbSIC13.Checked Then tbtSICTotal.ValueMinutes = NORTENEXFunctions.addSICInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Instructor)
    End Sub
    Private Sub tbtSICEvaluator_ValueMnPropChanged(ByVal sender As Object) Handles tbtSICEvaluator.ValueMnPropChanged
        If cbSIC14.Checked Then tbtSICTotal.ValueMinutes = NORTENEXFunctions.addSICInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Evaluator)
    End Sub
    Private Sub tbtSICOther_ValueMnPropChanged(ByVal sender As Object) Handles tbtSICOther.ValueMnPropChanged
        If cbSIC15.Checked Then tbtSICTotal.ValueMinutes = NORTENEXFunctions.addSICInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Other)
    End Sub
    ''' <summary>
    ''' Other-group handlers follow the same category order with cbO1 through cbO15 and write
    ''' tbtOTotal from addOtherInitVals. Changes to tbtOTotal are handled by
    ''' tbtOtherTotal_ValueMnPropChanged.
    ''' </summary>
    Private Sub tbtONight_ValueMnPropChanged(ByVal sender As Object) Handles tbtONight.ValueMnPropChanged
        If cbO1.Checked Then tbtOTotal.ValueMinutes = NORTENEXFunctions.addOtherInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Night)
    End Sub
    Private Sub tbtOIFR_ValueMnPropChanged(ByVal sender As Object) Handles tbtOIFR.ValueMnPropChanged
        If cbO2.Checked Then tbtOTotal.ValueMinutes = NORTENEXFunctions.addOtherInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.IFR)
    End Sub
    Private Sub tbtOXCountry_ValueMnPropChanged(ByVal sender As Object) Handles tbtOXCountry.ValueMnPropChanged
        If cbO3.Checked Then tbtOTotal.ValueMinutes = NORTENEXFunctions.addOtherInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.XCountry)
    End Sub
    Private Sub tbtOSolo_ValueMnPropChanged(ByVal sender As Object) Handles tbtOSolo.ValueMnPropChanged
        If cbO4.Checked Then tbtOTotal.ValueMinutes = NORTENEXFunctions.addOtherInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Solo)
    End Sub
    Private Sub tbtODualR_ValueMnPropChanged(ByVal sender As Object) Handles tbtODualR.ValueMnPropChanged
        If cbO5.Checked Then tbtOTotal.ValueMinutes = NORTENEXFunctions.addOtherInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.DualR)
    End Sub
    Private Sub tbtOSimIFR_ValueMnPropChanged(ByVal sender As Object) Handles tbtOSimIFR.ValueMnPropChanged
        If cbO6.Checked Then tbtOTotal.ValueMinutes = NORTENEXFunctions.addOtherInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.SimIFR)
    End Sub
    Private Sub tbtOFormation_ValueMnPropChanged(ByVal sender As Object) Handles tbtOFormation.ValueMnPropChanged
        If cbO7.Checked Then tbtOTotal.ValueMinutes = NORTENEXFunctions.addOtherInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Formation)
    End Sub
    Private Sub tbtOSimulator_ValueMnPropChanged(ByVal sender As Object) Handles tbtOSimulator.ValueMnPropChanged
        If cbO8.Checked Then tbtOTotal.ValueMinutes = NORTENEXFunctions.addOtherInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Simulator)
    End Sub
    Private Sub tbtOCust01_ValueMnPropChanged(ByVal sender As Object) Handles tbtOCust01.ValueMnPropChanged
        If cbO9.Checked Then tbtOTotal.ValueMinutes = NORTENEXFunctions.addOtherInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Cust01)
    End Sub
    Private Sub tbtOCust02_ValueMnPropChanged(ByVal sender As Object) Handles tbtOCust02.ValueMnPropChanged
        If cbO10.Checked Then tbtOTotal.ValueMinutes = NORTENEXFunctions.addOtherInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Cust02)
    End Sub
    Private Sub tbtOPrimary_ValueMnPropChanged(ByVal sender As Object) Handles tbtOPrimary.ValueMnPropChanged
        If cbO11.Checked Then tbtOTotal.ValueMinutes = NORTENEXFunctions.addOtherInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Primary)
    End Sub
    Private Sub tbtOSecondary_ValueMnPropChanged(ByVal sender As Object) Handles tbtOSecondary.ValueMnPropChanged
        If cbO12.Checked Then tbtOTotal.ValueMinutes = NORTENEXFunctions.addOtherInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Secondary)
    End Sub
    Private Sub tbtOInstructor_ValueMnPropChanged(ByVal sender As Object) Handles tbtOInstructor.ValueMnPropChanged
        If cbO13.Checked Then tbtOTotal.ValueMinutes = NORTENEXFunctions.addOtherInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Instructor)
    End Sub
    Private Sub tbtOEvaluator_ValueMnPropChanged(ByVal sender As Object) Handles tbtOEvaluator.ValueMnPropChanged
        If cbO14.Checked Then tbtOTotal.ValueMinutes = NORTENEXFunctions.addOtherInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Evaluator)
    End Sub
    Private Sub tbtOOther_ValueMnPropChanged(ByVal sender As Object) Handles tbtOOther.ValueMnPropChanged
        If cbO15.Checked Then tbtOTotal.ValueMinutes = NORTENEXFunctions.addOtherInitVals
        AddRowsWhenMinutesChange(DataClasses.tbtNames.Other)
    End Sub
    ' Minutes changing in these fields will alter the subtotal fields directly above
    Private Sub AddRowsWhenMinutesChange(ByVal cat As DataClasses.tbtNames)
        ' Each case rebuilds one subtotal from scratch by adding the PIC, SIC and Other boxes of
        ' that category. For example, PIC Night 90, SIC Night 30 and Other Night 0 give
        ' tbtSubNight 120 minutes. A tbtNames value with no case here changes nothing.
        Select Case cat
            Case DataClasses.tbtNames.Cust01
                ' The two custom categories are summed like the fixed ones, with the same
                ' three-group layout.
                tbtSubCust01.ValueMinutes = tbtPICCust01.ValueMinutes + tbtSICCust01.ValueMinutes + _
                            tbtOCust01.ValueMinutes
            Case DataClasses.tbtNames.Cust02
                tbtSubCust02.ValueMinutes = tbtPICCust02.ValueMinutes + tbtSICCust02.ValueMinutes + _
                            tbtOCust02.ValueMinutes
            Case DataClasses.tbtNames.DualR
                tbtSubDualR.ValueMinutes = tbtPICDualR.ValueMinutes + tbtSICDualR.ValueMinutes + _
                            tbtODualR.ValueMinutes
            Case DataClasses.tbtNames.Evaluator
                tbtSubEvaluator.ValueMinutes = tbtPICEvaluator.ValueMinutes + tbtSICEvaluator.ValueMinutes + _
                            tbtOEvaluator.ValueMinutes
            Case DataClasses.tbtNames.Formation
                tbtSubFormation.ValueMinutes = tbtPICFormation.ValueMinutes + tbtSICFormation.ValueMinutes + _
                            tbtOFormation.ValueMinutes
            Case DataClasses.tbtNames.IFR
                tbtSubIFR.ValueMinutes = tbtPICIFR.ValueMinutes + tbtSICIFR.ValueMinutes + _
                            tbtOIFR.ValueMinutes
            Case DataClasses.tbtNames.Instructor
                tbtSubInstructor.ValueMinutes = tbtPICInstructor.ValueMinutes + tbtSICInstructor.ValueMinutes + _
                            tbtOInstructor.ValueMinutes
            Case DataClasses.tbtNames.Night
                tbtSubNight.ValueMinutes = tbtPICNight.ValueMinutes + tbtSICNight.ValueMinutes + _
                            tbtONight.ValueMinutes
            Case DataClasses.tbtNames.Other
                tbtSubOther.ValueMinutes = tbtPICOther.ValueMinutes + tbtSICOther.ValueMinutes + _
                            tbtOOther.ValueMinutes
            Case DataClasses.tbtNames.Primary
                tbtSubPrimary.ValueMinutes = tbtPICPrimary.ValueMinutes + tbtSICPrimary.ValueMinutes + _
                            tbtOPrimary.ValueMinutes
            Case DataClasses.tbtNames.Secondary
                tbtSubSecondary.ValueMinutes = tbtPICSecondary.ValueMinutes + tbtSICSecondary.ValueMinutes + _
                            tbtOSecondary.ValueMinutes
            Case DataClasses.tbtNames.SimIFR
                tbtSubSimIFR.ValueMinutes = tbtPICSimIFR.ValueMinutes + tbtSICSimIFR.ValueMinutes + _
                            tbtOSimIFR.ValueMinutes
            Case DataClasses.tbtNames.Simulator
                tbtSubSimulator.ValueMinutes = tbtPICSimulator.ValueMinutes + tbtSICSimulator.ValueMinutes + _
                            tbtOSimulator.ValueMinutes
            Case DataClasses.tbtNames.Solo
                tbtSubSolo.ValueMinutes = tbtPICSolo.ValueMinutes + tbtSICSolo.ValueMinutes + _
                            tbtOSolo.ValueMinutes
            Case DataClasses.tbtNames.XCountry
                tbtSubXCountry.ValueMinutes = tbtPICXCountry.ValueMinutes + tbtSICXCountry.ValueMinutes + _
                            tbtOXCountry.ValueMinutes
        End Select
    End Sub
    ''' <summary>
    ''' The grand total is the sum of the three group totals, for example 300 + 120 + 60 = 480
    ''' minutes.
    ''' </summary>
    Private Sub tbtPICTotal_ValueMnPropChanged(ByVal sender As Object) Handles tbtPICTotal.ValueMnPropChanged
        tbtGrandTotal.ValueMinutes = tbtPICTotal.ValueMinutes + tbtSICTotal.ValueMinutes + _
                                                tbtOTotal.ValueMinutes
    End Sub
    ''' <summary>
    ''' The same sum is computed in all three total handlers, so whichever total changes, the grand
    ''' total reflects the current values of all three. Adding a group means editing each handler.
    ''' </summary>
    Private Sub tbtSICTotal_ValueMnPropChanged(ByVal sender As Object) Handles tbtSICTotal.ValueMnPropChanged
        tbtGrandTotal.ValueMinutes = tbtPICTotal.ValueMinutes + tbtSICTotal.ValueMinutes + _
                                                tbtOTotal.ValueMinutes
    End Sub
    ''' <summary>
    ''' This handles tbtOTotal even though the handler name says OtherTotal.
    ''' </summary>
    Private Sub tbtOtherTotal_ValueMnPropChanged(ByVal sender As Object) Handles tbtOTotal.ValueMnPropChanged
        tbtGrandTotal.ValueMinutes = tbtPICTotal.ValueMinutes + tbtSICTotal.ValueMinutes + _
                                                tbtOTotal.ValueMinutes
    End Sub

#End Region

    Private Sub tbMain_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbMain.SelectedIndexChanged
        ' While LoadingFormAcft is set, nothing is saved and the cursor is left alone.
        If LoadingFormAcft Then Exit Sub
        ' The wait cursor is shown while the saves below run.
        Cursor.Current = Cursors.WaitCursor
        'Save any changes made here just in case
        SaveAcft()
        ' Aircraft times are saved before the ICAO check, so they are kept even when the
        ' identifier is rejected. This cast of the selected item sits outside the Try, so an
        ' exception from it is not caught here.
        NORTENEXFunctions.SaveInitialAcftTimes(CType(cboType.SelectedItem, DataClasses.AcftType))
        ' Length is measured after trimming. "KJFK" followed by spaces counts as 4 and passes,
        ' while "ABCDEFG" counts as 7 and stops here. The error shows on ep1 beside txtICAOName,
        ' and the airport details are not saved.
        If Len(txtICAOName.Text.Trim) > 6 Then
            Beep() : ep1.SetError(txtICAOName, "No more than 6 characters for ICAO Identifiers")
            Exit Sub
        End If
        ' Any exception from filling LastApt or from SaveICAOInfo is caught and shown to the user,
        ' and the tab switch goes ahead.
        Try
            ' LastApt takes both text fields before SaveICAOInfo runs, so it holds the new values
            ' even if the save then fails.
            LastApt.Name = NORTENEXFunctions.MakeString(txtICAOName.Text)
            LastApt.AirportName = NORTENEXFunctions.MakeString(txtAirportName.Text)
            NORTENEXFunctions.SaveICAOInfo(LastApt)
        Catch ex As Exception
            ' The cursor is reset before the message box so the dialog does not appear under a
            ' wait cursor.
            Cursor.Current = Cursors.Default
            MessageBox.Show("Airport details could not be saved: " & ex.Message)
        End Try

        ' Reached both after a successful save and after the Catch.
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Ticks each entry in clbDelete by index.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Integer
        ' Items.Count is read once, when the loop starts; an empty list gives an upper bound of
        ' -1, so the loop body does not run.
        For i = 0 To clbDelete.Items.Count - 1

            clbDelete.SetItemChecked(i, True)
        Next
    End Sub


    ''' <summary>
    ''' Unticks each entry in clbDelete, the reverse of Button1.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim i As Integer
        ' Same bounds as Button1: an empty list gives an upper bound of -1 and nothing is unticked.
        For i = 0 To clbDelete.Items.Count - 1

            clbDelete.SetItemChecked(i, False)
        Next
    End Sub
End Class
