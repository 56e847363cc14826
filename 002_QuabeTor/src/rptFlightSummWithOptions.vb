Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

''' <summary>
''' Typed wrapper over the Crystal report embedded as a resource. Every section and parameter
''' accessor looks up the loaded definition by position. The order of sections and parameters in the
''' .rpt file is therefore part of this class's contract.
''' </summary>
Public Class rptFlightSummWithOptions
    Inherits ReportClass

    ''' <summary>
    ''' The report always loads from this fixed resource name. Assignments are discarded, so callers
    ''' cannot point the class at a different layout.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            ' This must match the embedded resource name of the .rpt file exactly, or the report
            ' cannot be loaded.
            Return "rptFlightSummWithOptions.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Hidden from the property grid and never written into designer-generated code, because the
    ''' value comes from the loaded report definition rather than from settings stored on a form.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section property names do not follow section order. Section1 is position 0, but
            ' Section9 is position 2 and Section3 is position 4.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    ''' <summary>
    ''' Section2 is one of the few accessors whose number matches its position: Section2 reads
    ''' position 1, and Section6 and Section7 read positions 6 and 7 in the same way. Elsewhere the
    ''' number in the name and the position differ, so check the index before relying on any name.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The section is looked up in ReportDefinition on every access and nothing is cached
            ' in this class. The result therefore always reflects the layout the base class has
            ' loaded from ResourceName at the moment of the call.
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    ''' <summary>
    ''' The same two attributes appear on every accessor in this class. Dropping either one would
    ''' let designers show or serialize a value that only exists once the report has been loaded.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section9() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section9 sits at position 2, between Section2 and Section13. If a section is added,
            ' removed or moved in the layout, these properties return different sections without
            ' any compile error.
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    ''' <summary>
    ''' Section13 has the largest number of any section name but reads position 3, in the middle of
    ''' the twelve. Sorting these properties by name says nothing about where their sections sit in
    ''' the layout.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section13() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Changing this index alone sends every caller of Section13 to a different section. No
            ' other accessor is affected, because each one holds its own hard-coded position.
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    ''' <summary>
    ''' From position 4 to position 11 the names run 3, 10, 6, 7, 4, 5, 8, 11. Use that order to
    ''' find a section by position.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section3 is at position 4 and Section10 at position 5. Rename a property only
            ' together with its index, never by guessing from the number in its name.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    ''' <summary>
    ''' Section10 reads position 5, immediately after Section3. Its number is twice its index, which
    ''' is a coincidence and not a rule to follow for any other name.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section10() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Position 5 is fixed here. Moving Section10 in the layout without changing this
            ' number makes the property return whatever section then lands at position 5.
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    ''' <summary>
    ''' Section6 reads position 6, and its name agrees with its index. Any section inserted before
    ''' it in the layout would break that match without an error.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section6() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' As with the other accessors, this reads position 6 of ReportDefinition.Sections and
            ' does not check how many sections the loaded layout holds.
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    ''' <summary>
    ''' Section7 reads position 7 and sits between Section6 and Section4 in the layout order.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section7() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Position 7 is read directly. A layout with fewer than eight sections gives this
            ' accessor nothing valid to return.
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property

    ''' <summary>
    ''' Section4 reads position 8, not position 3 or 4. Code that expects the fourth section under
    ''' this name gets the ninth one.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Position 8 is reached only through Section4. No other property here points at it.
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property

    ''' <summary>
    ''' Section5 reads position 9, directly after Section4, so these two keep their relative order
    ''' even though neither number matches its index.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Position 9 is hard-coded like every other section index, and nothing in this class
            ' adjusts it when the layout changes.
            Return Me.ReportDefinition.Sections(9)
        End Get
    End Property

    ''' <summary>
    ''' Section8 reads position 10, two places after Section4 and one after Section5.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section8() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Position 10 is read directly on each access.
            Return Me.ReportDefinition.Sections(10)
        End Get
    End Property

    ''' <summary>
    ''' Section11 reads position 11, the highest section position used here. The twelve section
    ''' accessors cover positions 0 to 11, each exactly once.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section11() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Reading position 11 requires the loaded layout to hold at least twelve sections.
            ' Nothing in this class checks the section count first.
            Return Me.ReportDefinition.Sections(11)
        End Get
    End Property

    ''' <summary>
    ''' Parameters are also fetched by position, not by name. Indexes 0 to 27 cover all 28
    ''' parameters. Adding, removing or reordering one in the .rpt shifts every accessor that
    ''' follows it.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param0() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameters come from DataDefinition.ParameterFields, a separate collection from
            ' ReportDefinition.Sections. Changing the sections does not shift parameter indexes,
            ' and changing the parameters does not shift section indexes.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param1() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter_Param1 reads index 1. For Param0 to Param7 the digit in the name equals
            ' the index.
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    ''' <summary>
    ''' Parameter_Param2 reads index 2. The accessor only returns the field object; this class
    ''' neither reads a value from it nor sets one.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param2() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 2 is read on every access, so the returned field is whatever sits at position
            ' 2 of the loaded definition at that moment.
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param3() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter_Param3 reads index 3, the middle of the numbered block from 0 to 7.
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param4() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter_Param4 reads index 4. Inserting a parameter before it in the .rpt would
            ' make this return what is now Param3.
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property

    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param5() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter_Param5 reads index 5.
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property

    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param6() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter_Param6 reads index 6.
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property

    ''' <summary>
    ''' Parameter_Param7 is the last numbered parameter, at index 7. The next position, 8, starts
    ''' the named parameters.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param7() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property

    ''' <summary>
    ''' The named flight-category block runs from index 8 to 15, in the order IFR, Night, XCountry,
    ''' Solo, Dual, SimIFR, Formation, Simulator.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ParamIFR() As CrystalDecisions.Shared.IParameterField
        Get
            ' The named flight-category parameters start at index 8, right after the eight
            ' numbered ones at 0 to 7.
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property

    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ParamNight() As CrystalDecisions.Shared.IParameterField
        Get
            ' ParamNight reads index 9, one past ParamIFR.
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property

    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ParamXCountry() As CrystalDecisions.Shared.IParameterField
        Get
            ' ParamXCountry reads index 10, the third of the eight flight-category parameters.
            Return Me.DataDefinition.ParameterFields(10)
        End Get
    End Property

    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ParamSolo() As CrystalDecisions.Shared.IParameterField
        Get
            ' ParamSolo reads index 11 and ParamDual reads index 12, so these two sit next to each
            ' other.
            Return Me.DataDefinition.ParameterFields(11)
        End Get
    End Property

    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ParamDual() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 12 belongs to ParamDual. Counting from ParamIFR at 8, Dual is the fifth
            ' category: 8 + 4 = 12.
            Return Me.DataDefinition.ParameterFields(12)
        End Get
    End Property

    ''' <summary>
    ''' ParamSimIFR reads index 13 and sits between Dual and Formation, not next to ParamSimulator
    ''' at 15. Related names are not grouped together.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ParamSimIFR() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(13)
        End Get
    End Property

    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ParamFormation() As CrystalDecisions.Shared.IParameterField
        Get
            ' ParamFormation reads index 14.
            Return Me.DataDefinition.ParameterFields(14)
        End Get
    End Property

    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ParamSimulator() As CrystalDecisions.Shared.IParameterField
        Get
            ' ParamSimulator reads index 15, the last flight category. Index 16 starts the custom
            ' fields.
            Return Me.DataDefinition.ParameterFields(15)
        End Get
    End Property

    ''' <summary>
    ''' The two custom-field parameters are at 16 and 17, between the flight categories and the
    ''' pilot roles.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ParamCustom01() As CrystalDecisions.Shared.IParameterField
        Get
            ' The digits in Custom01 do not give its index. It reads 16 because the eight numbered
            ' and eight named parameters come before it: 8 + 8 = 16.
            Return Me.DataDefinition.ParameterFields(16)
        End Get
    End Property

    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ParamCustom02() As CrystalDecisions.Shared.IParameterField
        Get
            ' ParamCustom02 reads index 17, the last position before the pilot roles.
            Return Me.DataDefinition.ParameterFields(17)
        End Get
    End Property

    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ParamPrimary() As CrystalDecisions.Shared.IParameterField
        Get
            ' The pilot-role parameters run from 18 for Primary to 22 for Other, in this order.
            Return Me.DataDefinition.ParameterFields(18)
        End Get
    End Property

    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ParamSecondary() As CrystalDecisions.Shared.IParameterField
        Get
            ' ParamSecondary reads index 19, one past ParamPrimary.
            Return Me.DataDefinition.ParameterFields(19)
        End Get
    End Property

    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ParamInstructor() As CrystalDecisions.Shared.IParameterField
        Get
            ' ParamInstructor reads index 20, the middle of the five pilot roles.
            Return Me.DataDefinition.ParameterFields(20)
        End Get
    End Property

    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ParamEvaluator() As CrystalDecisions.Shared.IParameterField
        Get
            ' ParamEvaluator reads index 21.
            Return Me.DataDefinition.ParameterFields(21)
        End Get
    End Property

    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ParamOther() As CrystalDecisions.Shared.IParameterField
        Get
            ' ParamOther reads index 22 and closes the pilot-role block: 18 + 4 = 22 for the fifth
            ' role.
            Return Me.DataDefinition.ParameterFields(22)
        End Get
    End Property

    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ParamFlight() As CrystalDecisions.Shared.IParameterField
        Get
            ' ParamFlight reads index 23 and comes before ParamBlock at 24. The format parameters
            ' use the reverse order, with block at 25 and flight at 26, so pairing them by
            ' position would mismatch.
            Return Me.DataDefinition.ParameterFields(23)
        End Get
    End Property

    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ParamBlock() As CrystalDecisions.Shared.IParameterField
        Get
            ' ParamFlight is at 23 and ParamBlock at 24. These are the last positions before the
            ' format parameters.
            Return Me.DataDefinition.ParameterFields(24)
        End Get
    End Property

    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_prmBlockFormat() As CrystalDecisions.Shared.IParameterField
        Get
            ' The three format parameters take the last positions, 25 to 27. A new parameter
            ' inserted earlier in the .rpt would move them.
            Return Me.DataDefinition.ParameterFields(25)
        End Get
    End Property

    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_prmFlightFormat() As CrystalDecisions.Shared.IParameterField
        Get
            ' prmFlightFormat reads index 26, after prmBlockFormat at 25. Note the prm prefix here
            ' against the Param prefix used for indexes 0 to 24.
            Return Me.DataDefinition.ParameterFields(26)
        End Get
    End Property

    <System.ComponentModel.BrowsableAttribute(False), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_prmSubCatFormat() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 27 is the highest position used. A report definition with fewer than 28
            ' parameters cannot satisfy this read.
            Return Me.DataDefinition.ParameterFields(27)
        End Get
    End Property

End Class
