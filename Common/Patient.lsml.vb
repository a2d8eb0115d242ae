' Registers the metadata for each Patient property as a Shared ReadOnly Entry inside
' Patient.DetailsClass.PropertySetProperties. Each entry pairs the property name with delegates to
' its stub, read-only check, validator, getter, setter and change handler. Getters and setters
' receive the per-instance Patient.DetailsClass, while read-only checks, validators, change
' handlers and computed values receive the Patient, so values travel through the details object
' and rules run against the entity. Computed entries lack setters and read-only checks, and
' collection entries carry only a stub and two enumeration functions. VB initializes all these
' fields once, in declaration order, when the class is first used.
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Details.Framework
Imports Microsoft.LightSwitch.Details.Framework.Base

Partial Public NotInheritable Class Patient
    Inherits Global.Microsoft.LightSwitch.Framework.Base.EntityObject(Of Patient, Patient.DetailsClass)

    Partial Public NotInheritable Class DetailsClass
        Inherits EntityDetails(Of Patient, Patient.DetailsClass, Patient.DetailsClass.IImplementation, Patient.DetailsClass.PropertySet, EntityCommandSet(Of Patient, Patient.DetailsClass), EntityMethodSet(Of Patient, Patient.DetailsClass))

        <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        <DebuggerNonUserCode()>
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>
        Partial Friend Class PropertySetProperties

            ''' <summary>
            ''' Each entry is positional: name, stub, read-only check, validator, getter,
            ''' setter, then change handler. patientno alone passes Nothing in the setter slot,
            ''' so it can be read through this entry but never written through it; every other
            ''' storage entry below supplies a setter. Its type is plain Int32, so unlike the
            ''' other numeric storage fields here it can never hold Nothing.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly patientno As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Int32).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Int32).Entry("patientno", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Int32).Data)(AddressOf _patientno_Stub), New Func(Of Patient, Boolean)(AddressOf _patientno_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _patientno_Validate), New Func(Of Patient.DetailsClass, Global.System.Int32)(AddressOf _patientno_GetImplementationValue), Nothing, New Action(Of Patient)(AddressOf _patientno_OnValueChanged))
            ''' <summary>
            ''' surname shows the shape that every String storage entry below repeats. The generic
            ''' argument String must agree across the Entry type, the Data type inside the
            ''' DetailsStub, the getter Func and the setter Action, or the call will not compile.
            ''' Because String is a reference type, surname can hold Nothing as well as "", and code
            ''' reading it must cope with both.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly surname As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("surname", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _surname_Stub), New Func(Of Patient, Boolean)(AddressOf _surname_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _surname_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _surname_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _surname_SetImplementationValue), New Action(Of Patient)(AddressOf _surname_OnValueChanged))
            ''' <summary>
            ''' givennames and firstname are two separate storage entries, each with its own getter,
            ''' setter and change handler. Nothing in either entry ties them together, so assigning
            ''' givennames leaves firstname as it was. Code that wants the two to agree has to set
            ''' both itself.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly givennames As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("givennames", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _givennames_Stub), New Func(Of Patient, Boolean)(AddressOf _givennames_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _givennames_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _givennames_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _givennames_SetImplementationValue), New Action(Of Patient)(AddressOf _givennames_OnValueChanged))
            ''' <summary>
            ''' _firstname_OnValueChanged is bound to firstname alone. To react to name edits as a
            ''' group, each name entry's change handler must handle it, including firstname,
            ''' middlename, surname, salutation and prefname. Changing one field does not invoke the
            ''' other handlers through these entries.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly firstname As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("firstname", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _firstname_Stub), New Func(Of Patient, Boolean)(AddressOf _firstname_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _firstname_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _firstname_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _firstname_SetImplementationValue), New Action(Of Patient)(AddressOf _firstname_OnValueChanged))
            ''' <summary>
            ''' The validator slot is an Action taking both the Patient and an
            ''' EntityValidationResultsBuilder, so _middlename_Validate cannot return a result and
            ''' can only report through the builder. Because it receives the whole Patient, it may
            ''' consult other fields, such as firstname, when judging middlename.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly middlename As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("middlename", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _middlename_Stub), New Func(Of Patient, Boolean)(AddressOf _middlename_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _middlename_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _middlename_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _middlename_SetImplementationValue), New Action(Of Patient)(AddressOf _middlename_OnValueChanged))
            ''' <summary>
            ''' The read-only check is a Func(Of Patient, Boolean) evaluated per patient, so
            ''' salutation can be editable on one Patient and locked on another. The decision is
            ''' whatever _salutation_ComputeIsReadOnly returns for that instance, not a fixed
            ''' property of the field.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly salutation As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("salutation", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _salutation_Stub), New Func(Of Patient, Boolean)(AddressOf _salutation_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _salutation_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _salutation_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _salutation_SetImplementationValue), New Action(Of Patient)(AddressOf _salutation_OnValueChanged))
            ''' <summary>
            ''' prefname is ordinary stored text. The SummaryName entry further down is computed and
            ''' has no setter, so a patient's summary name cannot be assigned directly. It can only
            ''' change through what _SummaryName_ComputeValue reads from the Patient.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly prefname As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("prefname", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _prefname_Stub), New Func(Of Patient, Boolean)(AddressOf _prefname_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _prefname_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _prefname_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _prefname_SetImplementationValue), New Action(Of Patient)(AddressOf _prefname_OnValueChanged))
            ''' <summary>
            ''' street1, street2, suburb and postcode open the first of four address groups. The
            ''' mailing, next-of-kin and employer groups below repeat the same street, suburb and
            ''' Int16 postcode shape as separate entries. A new address field must therefore be
            ''' added to each group that should carry it.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly street1 As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("street1", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _street1_Stub), New Func(Of Patient, Boolean)(AddressOf _street1_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _street1_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _street1_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _street1_SetImplementationValue), New Action(Of Patient)(AddressOf _street1_OnValueChanged))
            ''' <summary>
            ''' In VB the &amp; operator treats a Nothing string as empty, so "abc" &amp; street2
            ''' gives "abc" when street2 is Nothing. Calling a method on it, such as street2.Trim(),
            ''' throws NullReferenceException instead. Code that formats addresses must pick its
            ''' form with that difference in mind.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly street2 As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("street2", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _street2_Stub), New Func(Of Patient, Boolean)(AddressOf _street2_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _street2_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _street2_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _street2_SetImplementationValue), New Action(Of Patient)(AddressOf _street2_OnValueChanged))
            ''' <summary>
            ''' With VB's = on strings, Nothing and "" compare equal, so suburb = "" is True for
            ''' both an unset and an empty suburb. String.IsNullOrEmpty(suburb) gives the same
            ''' answer, while suburb.Length throws when suburb is Nothing.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly suburb As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("suburb", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _suburb_Stub), New Func(Of Patient, Boolean)(AddressOf _suburb_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _suburb_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _suburb_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _suburb_SetImplementationValue), New Action(Of Patient)(AddressOf _suburb_OnValueChanged))
            ''' <summary>
            ''' postcode is a Nullable(Of Int16), so it holds -32768 to 32767 or Nothing. A
            ''' four-digit value such as 2000 fits, but leading zeros are not kept: entering 0800
            ''' stores 800. Showing four digits again needs a padded format such as
            ''' ToString("0000").
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly postcode As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16)).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16)).Entry("postcode", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16)).Data)(AddressOf _postcode_Stub), New Func(Of Patient, Boolean)(AddressOf _postcode_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _postcode_Validate), New Func(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16))(AddressOf _postcode_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16))(AddressOf _postcode_SetImplementationValue), New Action(Of Patient)(AddressOf _postcode_OnValueChanged))
            ''' <summary>
            ''' mailingname starts a separate mailing group. Home and mailing fields are independent
            ''' entries, so setting street1 does not change mailingstreet1 through these entries.
            ''' Copying one address to the other means assigning each pair one by one, street1 to
            ''' mailingstreet1 and so on.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly mailingname As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("mailingname", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _mailingname_Stub), New Func(Of Patient, Boolean)(AddressOf _mailingname_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _mailingname_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _mailingname_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _mailingname_SetImplementationValue), New Action(Of Patient)(AddressOf _mailingname_OnValueChanged))
            ''' <summary>
            ''' The Entry fields are Public Shared ReadOnly inside a Friend class, so code in the
            ''' same assembly can refer to PropertySetProperties.mailingstreet1 directly. ReadOnly
            ''' stops the field from being reassigned after type initialization.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly mailingstreet1 As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("mailingstreet1", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _mailingstreet1_Stub), New Func(Of Patient, Boolean)(AddressOf _mailingstreet1_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _mailingstreet1_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _mailingstreet1_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _mailingstreet1_SetImplementationValue), New Action(Of Patient)(AddressOf _mailingstreet1_OnValueChanged))
            ''' <summary>
            ''' Every AddressOf target in this entry names a _mailingstreet2_ method. When an entry
            ''' line is copied to add a field, the name string and all six delegate targets must be
            ''' renamed together. A leftover target from the copied field still compiles whenever
            ''' its delegate type matches, and it would quietly route this entry to the wrong
            ''' property's methods.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly mailingstreet2 As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("mailingstreet2", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _mailingstreet2_Stub), New Func(Of Patient, Boolean)(AddressOf _mailingstreet2_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _mailingstreet2_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _mailingstreet2_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _mailingstreet2_SetImplementationValue), New Action(Of Patient)(AddressOf _mailingstreet2_OnValueChanged))
            ''' <summary>
            ''' The name string "mailingsuburb" is the only place the property name appears as text.
            ''' As in every entry here, it equals the field name. The compiler checks the field name
            ''' but not the string, so a rename must update both by hand to keep them paired.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly mailingsuburb As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("mailingsuburb", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _mailingsuburb_Stub), New Func(Of Patient, Boolean)(AddressOf _mailingsuburb_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _mailingsuburb_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _mailingsuburb_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _mailingsuburb_SetImplementationValue), New Action(Of Patient)(AddressOf _mailingsuburb_OnValueChanged))
            ''' <summary>
            ''' Nothing here means no mailing postcode and is distinct from 0.
            ''' mailingpostcode.GetValueOrDefault() turns Nothing into 0, so code using it cannot
            ''' tell an unset postcode from a stored 0. HasValue separates the two cases.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly mailingpostcode As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16)).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16)).Entry("mailingpostcode", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16)).Data)(AddressOf _mailingpostcode_Stub), New Func(Of Patient, Boolean)(AddressOf _mailingpostcode_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _mailingpostcode_Validate), New Func(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16))(AddressOf _mailingpostcode_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16))(AddressOf _mailingpostcode_SetImplementationValue), New Action(Of Patient)(AddressOf _mailingpostcode_OnValueChanged))
            ''' <summary>
            ''' phoneh is stored as String rather than a number, so leading zeros, spaces and other
            ''' characters survive exactly as entered. The Int16 postcode fields behave the other
            ''' way and drop a leading 0, because only the numeric value is kept.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly phoneh As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("phoneh", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _phoneh_Stub), New Func(Of Patient, Boolean)(AddressOf _phoneh_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _phoneh_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _phoneh_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _phoneh_SetImplementationValue), New Action(Of Patient)(AddressOf _phoneh_OnValueChanged))
            ''' <summary>
            ''' phoneh, phonew, phonem and phonef each have their own validator, with no shared
            ''' slot. A rule meant for every phone number has to be reached from all four _Validate
            ''' methods, for example by having each call one common helper.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly phonew As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("phonew", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _phonew_Stub), New Func(Of Patient, Boolean)(AddressOf _phonew_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _phonew_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _phonew_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _phonew_SetImplementationValue), New Action(Of Patient)(AddressOf _phonew_OnValueChanged))
            ''' <summary>
            ''' phonem's getter and setter both work on Patient.DetailsClass rather than on Patient,
            ''' so reading or writing the stored value goes through the details object. Its change
            ''' handler, read-only check and validator are given the Patient entity instead.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly phonem As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("phonem", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _phonem_Stub), New Func(Of Patient, Boolean)(AddressOf _phonem_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _phonem_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _phonem_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _phonem_SetImplementationValue), New Action(Of Patient)(AddressOf _phonem_OnValueChanged))
            ''' <summary>
            ''' The stub delegate is a DetailsStub over Patient.DetailsClass and this entry's
            ''' String-typed Data, so _phonef_Stub is tied to one Patient's details object and to
            ''' phonef's data type. Changing phonef to another type means changing that Data type
            ''' argument together with the getter and setter types.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly phonef As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("phonef", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _phonef_Stub), New Func(Of Patient, Boolean)(AddressOf _phonef_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _phonef_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _phonef_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _phonef_SetImplementationValue), New Action(Of Patient)(AddressOf _phonef_OnValueChanged))
            ''' <summary>
            ''' email is a free-form String whose type accepts any text, including Nothing and "". A
            ''' check that the value has a sensible shape can therefore only live in _email_Validate
            ''' or in code that sets it, not in this entry's types.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly email As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("email", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _email_Stub), New Func(Of Patient, Boolean)(AddressOf _email_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _email_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _email_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _email_SetImplementationValue), New Action(Of Patient)(AddressOf _email_OnValueChanged))
            ''' <summary>
            ''' sex is a String, so its type does not limit the values it may hold. Under VB's
            ''' default Option Compare Binary, = is case-sensitive, so "m" = "M" is False. Where
            ''' case should not matter, compare with String.Equals and
            ''' StringComparison.OrdinalIgnoreCase.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly sex As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("sex", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _sex_Stub), New Func(Of Patient, Boolean)(AddressOf _sex_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _sex_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _sex_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _sex_SetImplementationValue), New Action(Of Patient)(AddressOf _sex_OnValueChanged))
            ''' <summary>
            ''' dob is nullable, so it may be Nothing. Age below is a non-nullable Int32, so
            ''' whatever it returns for a patient with no dob is still a number, and callers
            ''' cannot use Nothing to detect an unknown age. Its setter keeps only the day, so a
            ''' stored dob has no time of day.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly dob As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Entry("dob", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Data)(AddressOf _dob_Stub), New Func(Of Patient, Boolean)(AddressOf _dob_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _dob_Validate), New Func(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime))(AddressOf _dob_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime))(AddressOf _dob_SetImplementationValue), New Action(Of Patient)(AddressOf _dob_OnValueChanged))
            ''' <summary>
            ''' death, like dob, is a Nullable(Of DateTime) in which Nothing means no value. The two
            ''' are independent entries, so they impose no order between the dates. A rule such as
            ''' death not preceding dob would have to be checked in a validator, which receives the
            ''' whole Patient and can read both.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly death As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Entry("death", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Data)(AddressOf _death_Stub), New Func(Of Patient, Boolean)(AddressOf _death_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _death_Validate), New Func(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime))(AddressOf _death_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime))(AddressOf _death_SetImplementationValue), New Action(Of Patient)(AddressOf _death_OnValueChanged))
            ''' <summary>
            ''' medicareno is held as String, so its characters are stored exactly as given and no
            ''' numeric range applies. subnum, a little further down, is a Nullable(Of Int16)
            ''' instead, and the two are set independently.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly medicareno As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("medicareno", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _medicareno_Stub), New Func(Of Patient, Boolean)(AddressOf _medicareno_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _medicareno_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _medicareno_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _medicareno_SetImplementationValue), New Action(Of Patient)(AddressOf _medicareno_OnValueChanged))
            ''' <summary>
            ''' Reading medicareexp.Value when it is Nothing throws InvalidOperationException, so
            ''' code comparing it with a date should test HasValue first. An unset expiry then needs
            ''' its own branch rather than being counted as past or future.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly medicareexp As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Entry("medicareexp", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Data)(AddressOf _medicareexp_Stub), New Func(Of Patient, Boolean)(AddressOf _medicareexp_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _medicareexp_Validate), New Func(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime))(AddressOf _medicareexp_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime))(AddressOf _medicareexp_SetImplementationValue), New Action(Of Patient)(AddressOf _medicareexp_OnValueChanged))
            ''' <summary>
            ''' subnum holds -32768 to 32767 or Nothing. Converting a larger Integer into it, e.g.
            ''' CShort(40000), throws OverflowException under VB's default overflow checking. Values
            ''' from wider types therefore need a range check before being assigned.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly subnum As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16)).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16)).Entry("subnum", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16)).Data)(AddressOf _subnum_Stub), New Func(Of Patient, Boolean)(AddressOf _subnum_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _subnum_Validate), New Func(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16))(AddressOf _subnum_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16))(AddressOf _subnum_SetImplementationValue), New Action(Of Patient)(AddressOf _subnum_OnValueChanged))
            ''' <summary>
            ''' dvano, dvaexp and dvacat are three unlinked entries with separate setters and change
            ''' handlers. Clearing dvano leaves dvaexp and dvacat as they were, unless some handler
            ''' or validator clears or checks them together.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly dvano As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("dvano", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _dvano_Stub), New Func(Of Patient, Boolean)(AddressOf _dvano_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _dvano_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _dvano_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _dvano_SetImplementationValue), New Action(Of Patient)(AddressOf _dvano_OnValueChanged))
            ''' <summary>
            ''' dvaexp.GetValueOrDefault() returns DateTime.MinValue, the earliest DateTime value,
            ''' when dvaexp is Nothing. Compared against today that value reads as long past, so an
            ''' unset expiry would look expired unless HasValue is tested first.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly dvaexp As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Entry("dvaexp", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Data)(AddressOf _dvaexp_Stub), New Func(Of Patient, Boolean)(AddressOf _dvaexp_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _dvaexp_Validate), New Func(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime))(AddressOf _dvaexp_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime))(AddressOf _dvaexp_SetImplementationValue), New Action(Of Patient)(AddressOf _dvaexp_OnValueChanged))
            ''' <summary>
            ''' dvacat is unrestricted text at the type level. If a fixed list of allowed values is
            ''' needed, it would be enforced in _dvacat_Validate, which gets the Patient and the
            ''' results builder and can reject any string the type itself accepts.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly dvacat As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("dvacat", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _dvacat_Stub), New Func(Of Patient, Boolean)(AddressOf _dvacat_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _dvacat_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _dvacat_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _dvacat_SetImplementationValue), New Action(Of Patient)(AddressOf _dvacat_OnValueChanged))
            ''' <summary>
            ''' hccpensno and hccpensexp follow the same pattern as medicareno with medicareexp and
            ''' dvano with dvaexp: a String number beside a Nullable(Of DateTime) expiry. These
            ''' declarations do not link the two entries.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly hccpensno As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("hccpensno", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _hccpensno_Stub), New Func(Of Patient, Boolean)(AddressOf _hccpensno_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _hccpensno_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _hccpensno_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _hccpensno_SetImplementationValue), New Action(Of Patient)(AddressOf _hccpensno_OnValueChanged))
            ''' <summary>
            ''' When patients are sorted by hccpensexp with LINQ OrderBy, Nothing values come first,
            ''' because the default comparer for Nullable(Of DateTime) ranks Nothing below every
            ''' date. With a descending sort they move to the end.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly hccpensexp As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Entry("hccpensexp", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Data)(AddressOf _hccpensexp_Stub), New Func(Of Patient, Boolean)(AddressOf _hccpensexp_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _hccpensexp_Validate), New Func(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime))(AddressOf _hccpensexp_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime))(AddressOf _hccpensexp_SetImplementationValue), New Action(Of Patient)(AddressOf _hccpensexp_OnValueChanged))
            ''' <summary>
            ''' ethnicityno is a Nullable(Of Int32) declared as an EntityStorageProperty, not an
            ''' EntityReferenceProperty like Patient_More, so reading it yields only the stored
            ''' number. No related entity is loaded or refreshed through this entry.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly ethnicityno As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32)).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32)).Entry("ethnicityno", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32)).Data)(AddressOf _ethnicityno_Stub), New Func(Of Patient, Boolean)(AddressOf _ethnicityno_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _ethnicityno_Validate), New Func(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32))(AddressOf _ethnicityno_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32))(AddressOf _ethnicityno_SetImplementationValue), New Action(Of Patient)(AddressOf _ethnicityno_OnValueChanged))
            ''' <summary>
            ''' occupation is plain text, and labourforcestatus further down is a Nullable(Of
            ''' Int16). The two are separate entries with no link between them here, so either can
            ''' be set while the other stays Nothing.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly occupation As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("occupation", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _occupation_Stub), New Func(Of Patient, Boolean)(AddressOf _occupation_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _occupation_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _occupation_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _occupation_SetImplementationValue), New Action(Of Patient)(AddressOf _occupation_OnValueChanged))
            ''' <summary>
            ''' usualdoctoruserno, doctorid and doctorno are three separate Nullable(Of Int32)
            ''' storage entries. As plain numbers they carry no link to each other, so setting one
            ''' leaves the other two as they were through these entries.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly usualdoctoruserno As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32)).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32)).Entry("usualdoctoruserno", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32)).Data)(AddressOf _usualdoctoruserno_Stub), New Func(Of Patient, Boolean)(AddressOf _usualdoctoruserno_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _usualdoctoruserno_Validate), New Func(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32))(AddressOf _usualdoctoruserno_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32))(AddressOf _usualdoctoruserno_SetImplementationValue), New Action(Of Patient)(AddressOf _usualdoctoruserno_OnValueChanged))
            ''' <summary>
            ''' A Nullable(Of Int32) covers -2147483648 to 2147483647 plus Nothing. doctorid = 0
            ''' yields Nothing rather than False when doctorid is Nothing, and If treats that as
            ''' False. A test for "no value" must therefore use HasValue, not a comparison with
            ''' zero.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly doctorid As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32)).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32)).Entry("doctorid", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32)).Data)(AddressOf _doctorid_Stub), New Func(Of Patient, Boolean)(AddressOf _doctorid_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _doctorid_Validate), New Func(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32))(AddressOf _doctorid_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32))(AddressOf _doctorid_SetImplementationValue), New Action(Of Patient)(AddressOf _doctorid_OnValueChanged))
            ''' <summary>
            ''' _doctorno_OnValueChanged takes the Patient, not the details object. Code there works
            ''' at the same level as validators and read-only checks and reaches other fields
            ''' through the entity rather than through the storage getters.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly doctorno As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32)).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32)).Entry("doctorno", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32)).Data)(AddressOf _doctorno_Stub), New Func(Of Patient, Boolean)(AddressOf _doctorno_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _doctorno_Validate), New Func(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32))(AddressOf _doctorno_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32))(AddressOf _doctorno_SetImplementationValue), New Action(Of Patient)(AddressOf _doctorno_OnValueChanged))
            ''' <summary>
            ''' healthfundno is a number stored directly rather than a reference entry. fundmember
            ''' and fundupi below are Strings kept beside it. Nothing in these entries makes them
            ''' depend on healthfundno having a value or clears them when it becomes Nothing.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly healthfundno As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32)).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32)).Entry("healthfundno", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32)).Data)(AddressOf _healthfundno_Stub), New Func(Of Patient, Boolean)(AddressOf _healthfundno_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _healthfundno_Validate), New Func(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32))(AddressOf _healthfundno_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32))(AddressOf _healthfundno_SetImplementationValue), New Action(Of Patient)(AddressOf _healthfundno_OnValueChanged))
            ''' <summary>
            ''' fundmember's setter is an Action(Of Patient.DetailsClass, String) matching the
            ''' getter's Func(Of Patient.DetailsClass, String), so both directions go through the
            ''' details object. As far as the delegate type goes, Nothing is a valid String argument
            ''' to the setter.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly fundmember As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("fundmember", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _fundmember_Stub), New Func(Of Patient, Boolean)(AddressOf _fundmember_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _fundmember_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _fundmember_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _fundmember_SetImplementationValue), New Action(Of Patient)(AddressOf _fundmember_OnValueChanged))
            ''' <summary>
            ''' Because the read-only check receives the Patient, fundupi could be locked for only
            ''' some patients, for instance by having _fundupi_ComputeIsReadOnly return True while
            ''' healthfundno is Nothing. The entry passes on whatever Boolean that method gives.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly fundupi As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("fundupi", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _fundupi_Stub), New Func(Of Patient, Boolean)(AddressOf _fundupi_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _fundupi_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _fundupi_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _fundupi_SetImplementationValue), New Action(Of Patient)(AddressOf _fundupi_OnValueChanged))
            ''' <summary>
            ''' maritalstatus is stored as text, whereas labourforcestatus just below is a
            ''' Nullable(Of Int16). Code that handles both status fields must convert between a
            ''' String and a number. The String may be Nothing where the number would be an empty
            ''' Nullable.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly maritalstatus As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("maritalstatus", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _maritalstatus_Stub), New Func(Of Patient, Boolean)(AddressOf _maritalstatus_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _maritalstatus_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _maritalstatus_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _maritalstatus_SetImplementationValue), New Action(Of Patient)(AddressOf _maritalstatus_OnValueChanged))
            ''' <summary>
            ''' With labourforcestatus Nothing, a test such as If labourforcestatus = 1 is skipped,
            ''' because the lifted comparison yields Nothing and If treats that as False. If
            ''' labourforcestatus &lt;&gt; 1 is skipped too, so neither branch sees an unset value.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly labourforcestatus As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16)).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16)).Entry("labourforcestatus", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16)).Data)(AddressOf _labourforcestatus_Stub), New Func(Of Patient, Boolean)(AddressOf _labourforcestatus_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _labourforcestatus_Validate), New Func(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16))(AddressOf _labourforcestatus_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16))(AddressOf _labourforcestatus_SetImplementationValue), New Action(Of Patient)(AddressOf _labourforcestatus_OnValueChanged))
            ''' <summary>
            ''' privacycontact is numeric, a Nullable(Of Int16), while privacynotes beside it is
            ''' text. They are separate entries, so editing one does not call the other's
            ''' OnValueChanged through these declarations.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly privacycontact As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16)).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16)).Entry("privacycontact", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16)).Data)(AddressOf _privacycontact_Stub), New Func(Of Patient, Boolean)(AddressOf _privacycontact_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _privacycontact_Validate), New Func(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16))(AddressOf _privacycontact_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16))(AddressOf _privacycontact_SetImplementationValue), New Action(Of Patient)(AddressOf _privacycontact_OnValueChanged))
            ''' <summary>
            ''' privacynotes has no length bound in its .NET type, since a String can hold text far
            ''' longer than a typical field. Any shorter limit must be applied by code such as
            ''' _privacynotes_Validate rather than by this entry's types.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly privacynotes As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("privacynotes", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _privacynotes_Stub), New Func(Of Patient, Boolean)(AddressOf _privacynotes_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _privacynotes_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _privacynotes_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _privacynotes_SetImplementationValue), New Action(Of Patient)(AddressOf _privacynotes_OnValueChanged))
            ''' <summary>
            ''' notes, notes2, notes3, notes4 and notes5 are five separate String entries, not a
            ''' list. Code wanting all of them reads five properties in turn. A sixth note would
            ''' need a new entry here plus its own stub, read-only, validate, get, set and change
            ''' methods.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly notes As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("notes", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _notes_Stub), New Func(Of Patient, Boolean)(AddressOf _notes_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _notes_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _notes_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _notes_SetImplementationValue), New Action(Of Patient)(AddressOf _notes_OnValueChanged))
            ''' <summary>
            ''' Each notes entry has its own change handler, so editing notes2 reaches
            ''' _notes2_OnValueChanged only, not the handlers of notes or notes3. Logic shared by
            ''' all five has to be called from each handler.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly notes2 As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("notes2", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _notes2_Stub), New Func(Of Patient, Boolean)(AddressOf _notes2_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _notes2_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _notes2_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _notes2_SetImplementationValue), New Action(Of Patient)(AddressOf _notes2_OnValueChanged))
            ''' <summary>
            ''' The entry is Shared, one object for the whole application, yet notes3's getter
            ''' receives a Patient.DetailsClass. Each read therefore fetches the value for the
            ''' specific Patient whose details are passed in, and per-patient values are not held in
            ''' the entry.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly notes3 As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("notes3", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _notes3_Stub), New Func(Of Patient, Boolean)(AddressOf _notes3_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _notes3_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _notes3_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _notes3_SetImplementationValue), New Action(Of Patient)(AddressOf _notes3_OnValueChanged))
            ''' <summary>
            ''' DebuggerBrowsable(Never) hides this field from debugger variable windows. While
            ''' debugging, a patient's notes4 value has to be evaluated through code on the Patient
            ''' rather than by expanding PropertySetProperties.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly notes4 As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("notes4", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _notes4_Stub), New Func(Of Patient, Boolean)(AddressOf _notes4_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _notes4_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _notes4_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _notes4_SetImplementationValue), New Action(Of Patient)(AddressOf _notes4_OnValueChanged))
            ''' <summary>
            ''' notes5 closes the notes group. The entries that follow are the next-of-kin fields,
            ''' starting with nextofkinrelationshipno, a Nullable(Of Int32), and then the nextofkin
            ''' name, address and phone Strings.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly notes5 As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("notes5", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _notes5_Stub), New Func(Of Patient, Boolean)(AddressOf _notes5_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _notes5_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _notes5_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _notes5_SetImplementationValue), New Action(Of Patient)(AddressOf _notes5_OnValueChanged))
            ''' <summary>
            ''' nextofkinrelationshipno is a stored Nullable(Of Int32) like ethnicityno, not a
            ''' reference entry, so the number is all this entry provides. Nothing and 0 are
            ''' distinct states, and HasValue tells them apart.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly nextofkinrelationshipno As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32)).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32)).Entry("nextofkinrelationshipno", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32)).Data)(AddressOf _nextofkinrelationshipno_Stub), New Func(Of Patient, Boolean)(AddressOf _nextofkinrelationshipno_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _nextofkinrelationshipno_Validate), New Func(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32))(AddressOf _nextofkinrelationshipno_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int32))(AddressOf _nextofkinrelationshipno_SetImplementationValue), New Action(Of Patient)(AddressOf _nextofkinrelationshipno_OnValueChanged))
            ''' <summary>
            ''' nextofkin is a single String, so a next-of-kin name is kept as one piece of text.
            ''' The patient's own name is split across surname, givennames, firstname and
            ''' middlename, but here there are no separate parts to keep in step.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly nextofkin As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("nextofkin", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _nextofkin_Stub), New Func(Of Patient, Boolean)(AddressOf _nextofkin_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _nextofkin_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _nextofkin_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _nextofkin_SetImplementationValue), New Action(Of Patient)(AddressOf _nextofkin_OnValueChanged))
            ''' <summary>
            ''' The next-of-kin address fields copy the home address shape but are their own
            ''' entries. Changing street1 does not carry over to nextofkinstreet1 through these
            ''' entries, and the reverse holds too.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly nextofkinstreet1 As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("nextofkinstreet1", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _nextofkinstreet1_Stub), New Func(Of Patient, Boolean)(AddressOf _nextofkinstreet1_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _nextofkinstreet1_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _nextofkinstreet1_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _nextofkinstreet1_SetImplementationValue), New Action(Of Patient)(AddressOf _nextofkinstreet1_OnValueChanged))
            ''' <summary>
            ''' nextofkinstreet2's read-only check and validator are given the Patient. A rule such
            ''' as requiring nextofkinstreet1 before nextofkinstreet2 can therefore be written
            ''' there, since both values are reachable from the same entity.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly nextofkinstreet2 As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("nextofkinstreet2", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _nextofkinstreet2_Stub), New Func(Of Patient, Boolean)(AddressOf _nextofkinstreet2_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _nextofkinstreet2_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _nextofkinstreet2_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _nextofkinstreet2_SetImplementationValue), New Action(Of Patient)(AddressOf _nextofkinstreet2_OnValueChanged))
            ''' <summary>
            ''' nextofkinsuburb is a String, so its comparisons follow VB string rules.
            ''' nextofkinsuburb = suburb is True when both are Nothing, or when one is Nothing and
            ''' the other is "", because = treats Nothing as an empty string.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly nextofkinsuburb As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("nextofkinsuburb", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _nextofkinsuburb_Stub), New Func(Of Patient, Boolean)(AddressOf _nextofkinsuburb_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _nextofkinsuburb_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _nextofkinsuburb_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _nextofkinsuburb_SetImplementationValue), New Action(Of Patient)(AddressOf _nextofkinsuburb_OnValueChanged))
            ''' <summary>
            ''' nextofkinpostcode has the same Nullable(Of Int16) range as postcode, -32768 to
            ''' 32767. CShort on a five-digit value above 32767, such as 40000, throws
            ''' OverflowException. A value written with a leading 0 comes back without it.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly nextofkinpostcode As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16)).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16)).Entry("nextofkinpostcode", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16)).Data)(AddressOf _nextofkinpostcode_Stub), New Func(Of Patient, Boolean)(AddressOf _nextofkinpostcode_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _nextofkinpostcode_Validate), New Func(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16))(AddressOf _nextofkinpostcode_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16))(AddressOf _nextofkinpostcode_SetImplementationValue), New Action(Of Patient)(AddressOf _nextofkinpostcode_OnValueChanged))
            ''' <summary>
            ''' nextofkinphone is a single String, whereas the patient has four separate phone
            ''' entries. Code that gathers every contact number for a patient must read phoneh,
            ''' phonew, phonem, phonef and this one individually.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly nextofkinphone As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("nextofkinphone", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _nextofkinphone_Stub), New Func(Of Patient, Boolean)(AddressOf _nextofkinphone_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _nextofkinphone_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _nextofkinphone_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _nextofkinphone_SetImplementationValue), New Action(Of Patient)(AddressOf _nextofkinphone_OnValueChanged))
            ''' <summary>
            ''' employer begins the employer group: a name String followed by its own street1,
            ''' street2, suburb, Int16 postcode, phone and contact entries. None of them depends on
            ''' occupation or labourforcestatus through these declarations.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly employer As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("employer", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _employer_Stub), New Func(Of Patient, Boolean)(AddressOf _employer_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _employer_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _employer_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _employer_SetImplementationValue), New Action(Of Patient)(AddressOf _employer_OnValueChanged))
            ''' <summary>
            ''' employerstreet1 follows the same seven-argument pattern as street1 and differs only
            ''' in the name string and the _employerstreet1_ method targets. The two therefore
            ''' behave alike except for whatever those methods do.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly employerstreet1 As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("employerstreet1", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _employerstreet1_Stub), New Func(Of Patient, Boolean)(AddressOf _employerstreet1_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _employerstreet1_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _employerstreet1_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _employerstreet1_SetImplementationValue), New Action(Of Patient)(AddressOf _employerstreet1_OnValueChanged))
            ''' <summary>
            ''' employerstreet2's change handler, _employerstreet2_OnValueChanged, receives the
            ''' Patient, so it can read employerstreet2 alongside the other employer fields of the
            ''' same patient.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly employerstreet2 As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("employerstreet2", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _employerstreet2_Stub), New Func(Of Patient, Boolean)(AddressOf _employerstreet2_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _employerstreet2_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _employerstreet2_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _employerstreet2_SetImplementationValue), New Action(Of Patient)(AddressOf _employerstreet2_OnValueChanged))
            ''' <summary>
            ''' employersuburb, suburb, mailingsuburb and nextofkinsuburb are four independent
            ''' String entries. A rule that should apply to every suburb, such as a length limit,
            ''' has to be reached from each of their four validators.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly employersuburb As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("employersuburb", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _employersuburb_Stub), New Func(Of Patient, Boolean)(AddressOf _employersuburb_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _employersuburb_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _employersuburb_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _employersuburb_SetImplementationValue), New Action(Of Patient)(AddressOf _employersuburb_OnValueChanged))
            ''' <summary>
            ''' employerpostcode is the fourth Nullable(Of Int16) postcode entry. As with the
            ''' others, Nothing means unset and is distinct from 0, and a value such as 0200 is
            ''' stored as 200.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly employerpostcode As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16)).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16)).Entry("employerpostcode", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16)).Data)(AddressOf _employerpostcode_Stub), New Func(Of Patient, Boolean)(AddressOf _employerpostcode_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _employerpostcode_Validate), New Func(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16))(AddressOf _employerpostcode_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Int16))(AddressOf _employerpostcode_SetImplementationValue), New Action(Of Patient)(AddressOf _employerpostcode_OnValueChanged))
            ''' <summary>
            ''' employerphone stores text, so formatting such as spaces or brackets can be stored as
            ''' entered. Like the other phone entries, it may be Nothing.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly employerphone As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("employerphone", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _employerphone_Stub), New Func(Of Patient, Boolean)(AddressOf _employerphone_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _employerphone_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _employerphone_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _employerphone_SetImplementationValue), New Action(Of Patient)(AddressOf _employerphone_OnValueChanged))
            ''' <summary>
            ''' employercontact is a single String rather than a separate name and phone pair, so
            ''' whatever is entered is kept as one text value. Beyond employerphone, the employer
            ''' group has no structured contact fields.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly employercontact As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("employercontact", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _employercontact_Stub), New Func(Of Patient, Boolean)(AddressOf _employercontact_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _employercontact_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _employercontact_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _employercontact_SetImplementationValue), New Action(Of Patient)(AddressOf _employercontact_OnValueChanged))
            ''' <summary>
            ''' photo is a Byte array, a reference type, so it can be Nothing or a zero-length
            ''' array, and these are different states: photo.Length throws NullReferenceException on
            ''' Nothing. Equality on arrays compares references, so two photos with identical bytes
            ''' are unequal under Is or Equals. Comparing content needs something like
            ''' SequenceEqual.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly photo As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Byte()).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Byte()).Entry("photo", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Byte()).Data)(AddressOf _photo_Stub), New Func(Of Patient, Boolean)(AddressOf _photo_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _photo_Validate), New Func(Of Patient.DetailsClass, Global.System.Byte())(AddressOf _photo_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.Byte())(AddressOf _photo_SetImplementationValue), New Action(Of Patient)(AddressOf _photo_OnValueChanged))
            ''' <summary>
            ''' firstvisit is a Nullable(Of DateTime) independent of createdate and lastmodifieddate
            ''' below. These entries do not fill it in or order it against those dates, so any
            ''' relation between them is not enforced here.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly firstvisit As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Entry("firstvisit", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Data)(AddressOf _firstvisit_Stub), New Func(Of Patient, Boolean)(AddressOf _firstvisit_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _firstvisit_Validate), New Func(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime))(AddressOf _firstvisit_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime))(AddressOf _firstvisit_SetImplementationValue), New Action(Of Patient)(AddressOf _firstvisit_OnValueChanged))
            ''' <summary>
            ''' createdate, createdby, lastmodifieddate and lastmodifiedby have setters like
            ''' every storage field but patientno, so this entry does not itself block edits. Whether
            ''' they can be changed depends on what their ComputeIsReadOnly methods return.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly createdate As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Entry("createdate", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Data)(AddressOf _createdate_Stub), New Func(Of Patient, Boolean)(AddressOf _createdate_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _createdate_Validate), New Func(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime))(AddressOf _createdate_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime))(AddressOf _createdate_SetImplementationValue), New Action(Of Patient)(AddressOf _createdate_OnValueChanged))
            ''' <summary>
            ''' createdby is a String, while createdate above is a Nullable(Of DateTime). They are
            ''' two independent entries, so assigning one does not set the other through these
            ''' declarations, and either may be Nothing while the other has a value.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly createdby As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("createdby", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _createdby_Stub), New Func(Of Patient, Boolean)(AddressOf _createdby_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _createdby_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _createdby_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _createdby_SetImplementationValue), New Action(Of Patient)(AddressOf _createdby_OnValueChanged))
            ''' <summary>
            ''' lastmodifieddate.GetValueOrDefault() gives DateTime.MinValue when the date is unset,
            ''' so ordering records by that default puts unset ones before every real date. HasValue
            ''' identifies a record with no modification date.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly lastmodifieddate As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Entry("lastmodifieddate", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Data)(AddressOf _lastmodifieddate_Stub), New Func(Of Patient, Boolean)(AddressOf _lastmodifieddate_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _lastmodifieddate_Validate), New Func(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime))(AddressOf _lastmodifieddate_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.DateTime))(AddressOf _lastmodifieddate_SetImplementationValue), New Action(Of Patient)(AddressOf _lastmodifieddate_OnValueChanged))
            ''' <summary>
            ''' lastmodifiedby is paired with lastmodifieddate only by name. Each has its own setter
            ''' and change handler, so updating one through these entries leaves the other as it
            ''' was.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly lastmodifiedby As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("lastmodifiedby", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _lastmodifiedby_Stub), New Func(Of Patient, Boolean)(AddressOf _lastmodifiedby_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _lastmodifiedby_Validate), New Func(Of Patient.DetailsClass, Global.System.String)(AddressOf _lastmodifiedby_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.String)(AddressOf _lastmodifiedby_SetImplementationValue), New Action(Of Patient)(AddressOf _lastmodifiedby_OnValueChanged))
            ''' <summary>
            ''' isActive is a Nullable(Of Boolean) with three states: True, False and Nothing. VB's
            ''' If treats Nothing as False, and Not Nothing is still Nothing, so for an unset
            ''' isActive both If isActive and If Not isActive skip their bodies.
            ''' isActive.GetValueOrDefault() turns Nothing into False when a single answer is
            ''' needed.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly isActive As EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Boolean)).Entry = New EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Boolean)).Entry("isActive", New DetailsStub(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Global.System.Nullable(Of Global.System.Boolean)).Data)(AddressOf _isActive_Stub), New Func(Of Patient, Boolean)(AddressOf _isActive_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _isActive_Validate), New Func(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Boolean))(AddressOf _isActive_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.System.Nullable(Of Global.System.Boolean))(AddressOf _isActive_SetImplementationValue), New Action(Of Patient)(AddressOf _isActive_OnValueChanged))
            ''' <summary>
            ''' SummaryName is an EntityComputedProperty built from only a name, a stub, a validator
            ''' and a Func(Of Patient, String) compute function. With no read-only check or setter
            ''' it cannot be assigned. Its value is whatever _SummaryName_ComputeValue returns for
            ''' the Patient when it is computed.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly SummaryName As EntityComputedProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry = New EntityComputedProperty(Of Patient, Patient.DetailsClass, Global.System.String).Entry("SummaryName", New DetailsStub(Of Patient.DetailsClass, EntityComputedProperty(Of Patient, Patient.DetailsClass, Global.System.String).Data)(AddressOf _SummaryName_Stub), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _SummaryName_Validate), New Func(Of Patient, Global.System.String)(AddressOf _SummaryName_ComputeValue))
            ''' <summary>
            ''' Age uses the same four-argument computed shape as SummaryName, but with Int32
            ''' throughout, so _Age_ComputeValue must produce an Int32. It is given the Patient
            ''' rather than the details object, and like SummaryName it has its own validator but no
            ''' setter.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Age As EntityComputedProperty(Of Patient, Patient.DetailsClass, Global.System.Int32).Entry = New EntityComputedProperty(Of Patient, Patient.DetailsClass, Global.System.Int32).Entry("Age", New DetailsStub(Of Patient.DetailsClass, EntityComputedProperty(Of Patient, Patient.DetailsClass, Global.System.Int32).Data)(AddressOf _Age_Stub), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _Age_Validate), New Func(Of Patient, Global.System.Int32)(AddressOf _Age_ComputeValue))
            ''' <summary>
            ''' Allergies is an EntityCollectionProperty with only a stub and two functions:
            ''' _Allergies_GetReferencedEntities yields typed Allergy items, and
            ''' _Allergies_GetEntityCollection returns a non-generic IEnumerable. With no setter,
            ''' read-only check or validator, the collection itself is not replaced through this
            ''' entry, and its contents come from those functions.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Allergies As EntityCollectionProperty(Of Patient, Patient.DetailsClass, Global.LightSwitchApplication.Allergy).Entry = New EntityCollectionProperty(Of Patient, Patient.DetailsClass, Global.LightSwitchApplication.Allergy).Entry("Allergies", New DetailsStub(Of Patient.DetailsClass, EntityCollectionProperty(Of Patient, Patient.DetailsClass, Global.LightSwitchApplication.Allergy).Data)(AddressOf _Allergies_Stub), New Func(Of Patient.DetailsClass, Global.System.Collections.Generic.IEnumerable(Of Global.LightSwitchApplication.Allergy))(AddressOf _Allergies_GetReferencedEntities), New Func(Of Patient.DetailsClass, Global.System.Collections.IEnumerable)(AddressOf _Allergies_GetEntityCollection))
            ''' <summary>
            ''' Patient_More is the one reference entry here and takes nine arguments. Besides the
            ''' usual stub, read-only check, validator, getter, setter and change handler, it adds
            ''' _Patient_More_GetCoreImplementationValue, which returns an IEntityImplementation,
            ''' and _Patient_More_Refresh, which takes the details object. Its getter and setter
            ''' carry the related Patient_More entity itself, not a stored number.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Patient_More As EntityReferenceProperty(Of Patient, Patient.DetailsClass, Global.LightSwitchApplication.Patient_More).Entry = New EntityReferenceProperty(Of Patient, Patient.DetailsClass, Global.LightSwitchApplication.Patient_More).Entry("Patient_More", New DetailsStub(Of Patient.DetailsClass, EntityReferenceProperty(Of Patient, Patient.DetailsClass, Global.LightSwitchApplication.Patient_More).Data)(AddressOf _Patient_More_Stub), New Func(Of Patient, Boolean)(AddressOf _Patient_More_ComputeIsReadOnly), New Action(Of Patient, EntityValidationResultsBuilder)(AddressOf _Patient_More_Validate), New Func(Of Patient.DetailsClass, Global.Microsoft.LightSwitch.Internal.IEntityImplementation)(AddressOf _Patient_More_GetCoreImplementationValue), New Func(Of Patient.DetailsClass, Global.LightSwitchApplication.Patient_More)(AddressOf _Patient_More_GetImplementationValue), New Action(Of Patient.DetailsClass, Global.LightSwitchApplication.Patient_More)(AddressOf _Patient_More_SetImplementationValue), New Action(Of Patient.DetailsClass)(AddressOf _Patient_More_Refresh), New Action(Of Patient)(AddressOf _Patient_More_OnValueChanged))
            ''' <summary>
            ''' Medications has the same collection shape as Allergies, a stub plus typed and
            ''' untyped enumeration functions, with Medication as the element type. It is the last
            ''' entry. Adding a new property means adding its Entry and every method its delegates
            ''' name.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Medications As EntityCollectionProperty(Of Patient, Patient.DetailsClass, Global.LightSwitchApplication.Medication).Entry = New EntityCollectionProperty(Of Patient, Patient.DetailsClass, Global.LightSwitchApplication.Medication).Entry("Medications", New DetailsStub(Of Patient.DetailsClass, EntityCollectionProperty(Of Patient, Patient.DetailsClass, Global.LightSwitchApplication.Medication).Data)(AddressOf _Medications_Stub), New Func(Of Patient.DetailsClass, Global.System.Collections.Generic.IEnumerable(Of Global.LightSwitchApplication.Medication))(AddressOf _Medications_GetReferencedEntities), New Func(Of Patient.DetailsClass, Global.System.Collections.IEnumerable)(AddressOf _Medications_GetEntityCollection))
        End Class

    End Class

End Class
