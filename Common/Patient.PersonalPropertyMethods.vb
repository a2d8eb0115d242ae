Partial Public NotInheritable Class Patient
    Inherits Global.Microsoft.LightSwitch.Framework.Base.EntityObject(Of LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass)

#Region "Entity Properties"

    Partial Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, LightSwitchApplication.Patient.DetailsClass.IImplementation, LightSwitchApplication.Patient.DetailsClass.PropertySet, Global.Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass), Global.Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass))

        Partial Friend Class PropertySetProperties

            ''' <summary>
            ''' This class keeps one group of shared members per property. A storage field's group
            ''' has a stub that binds its storage, a read-only rule, a validation hook, a getter, a
            ''' setter for all but patientno, and a change hook. The empty constructor is marked
            ''' DebuggerNonUserCode, so a debugger set to Just My Code steps over it.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
            Public Sub New()
            End Sub

            ''' <summary>
            ''' Hands the callback this property's own storage slot together with the state
            ''' object sf. Each stub must pass its matching field: passing another field's slot
            ''' would make this property read and write that field's data.
            ''' </summary>
            Private Shared Sub _patientno_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, Integer).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' The stub does not read or change sf; it passes sf through untouched, so its
                ' meaning is set by whoever calls the stub and by what callback c does with it.
                c.Invoke(d, d._patientno, sf)
            End Sub
            ''' <summary>
            ''' Always returns False, so the read-only rule never locks patientno, even though
            ''' this set only reads it.
            ''' </summary>
            Private Shared Function _patientno_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' The entity e is never read, so no other field of the patient, such as surname or
                ' dob, can make patientno editable or locked here.
                Return False
            End Function
            ''' <summary>
            ''' Adds no results to r, so patientno has no per-field rule at this level.
            ''' </summary>
            Private Shared Sub _patientno_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Unlike every other storage field in this set, patientno only has a getter here. Changes
            ''' to it do not pass through a setter in this class.
            ''' </summary>
            Private Shared Function _patientno_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As Integer
                ' The Integer return type means this getter cannot hand back Nothing. Unlike the
                ' nullable postcode or date fields, a patient without a number still reads as
                ' whatever Integer the implementation entity holds.
                Return d.ImplementationEntity.patientno
            End Function
            ''' <summary>
            ''' Empty, so a change to patientno sets off nothing further from this class.
            ''' </summary>
            Private Shared Sub _patientno_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            ''' <summary>
            ''' The callback's generic argument fixes the slot to String data. Binding a Short or
            ''' Date field here would not compile, but any other String field would, and the two
            ''' properties would then share storage without any error.
            ''' </summary>
            Private Shared Sub _surname_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, String).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' d is both the first argument and the owner of _surname. The callback receives
                ' the details object together with the slot that belongs to it.
                c.Invoke(d, d._surname, sf)
            End Sub
            ''' <summary>
            ''' Always returns False, so surname stays editable in every entity state.
            ''' </summary>
            Private Shared Function _surname_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' e is not consulted, so no value of surname or of any other field changes this
                ' result.
                Return False
            End Function
            ''' <summary>
            ''' Adds nothing to r, so an empty or Nothing surname is not rejected at this level.
            ''' </summary>
            Private Shared Sub _surname_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' This getter and the setter below go straight to ImplementationEntity. This layer
            ''' adds no trimming, case change or length check.
            ''' </summary>
            Private Shared Function _surname_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As String
                ' Nothing is cached in this class. Each call reads the implementation entity
                ' afresh, so a value written there by other code is seen on the next read.
                Return d.ImplementationEntity.surname
            End Function
            Private Shared Sub _surname_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As String)
                ' Nothing and an empty string are stored as two different values here; this setter
                ' does not turn one into the other.
                d.ImplementationEntity.surname = v
            End Sub
            ''' <summary>
            ''' Empty hook, so nothing built from surname is refreshed from this class when it
            ''' changes.
            ''' </summary>
            Private Shared Sub _surname_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            ''' <summary>
            ''' givennames, firstname and middlename are three separately stored strings.
            ''' Setting one never updates the others, since each setter writes only its own
            ''' field.
            ''' </summary>
            Private Shared Sub _givennames_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, String).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' Same pattern as surname: the slot is String data, and d._givennames must stay
                ' paired with this stub for givennames to read and write its own value.
                c.Invoke(d, d._givennames, sf)
            End Sub
            Private Shared Function _givennames_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' Returns False whatever e holds, so givennames stays editable even when firstname
                ' or middlename are filled in.
                Return False
            End Function
            ''' <summary>
            ''' Empty, so givennames is not checked against firstname and middlename. All three can
            ''' be set, or left as Nothing, together.
            ''' </summary>
            Private Shared Sub _givennames_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _givennames_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As String
                ' Reads givennames on its own. It is not built from firstname and middlename, so
                ' setting those two does not change what this returns.
                Return d.ImplementationEntity.givennames
            End Function
            Private Shared Sub _givennames_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As String)
                ' Writes v to givennames only. A value such as two names in one string is stored
                ' whole and is not split into firstname or middlename.
                d.ImplementationEntity.givennames = v
            End Sub
            ''' <summary>
            ''' Empty, so a givennames change leaves firstname and middlename as they were.
            ''' </summary>
            Private Shared Sub _givennames_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            Private Shared Sub _firstname_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, String).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' Binds the firstname slot. Like every String stub here, it differs from the
                ' others only in the field it passes.
                c.Invoke(d, d._firstname, sf)
            End Sub
            Private Shared Function _firstname_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' No condition is tested; firstname is editable in every case.
                Return False
            End Function
            ''' <summary>
            ''' Adds nothing to r, so a Nothing firstname passes this hook.
            ''' </summary>
            Private Shared Sub _firstname_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _firstname_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As String
                ' Returns the current firstname with no fallback to givennames or prefname when it
                ' is Nothing.
                Return d.ImplementationEntity.firstname
            End Function
            Private Shared Sub _firstname_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As String)
                ' v is stored exactly as passed, including surrounding spaces or an empty string.
                d.ImplementationEntity.firstname = v
            End Sub
            ''' <summary>
            ''' Empty, so a firstname change does not copy into givennames or prefname.
            ''' </summary>
            Private Shared Sub _firstname_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            Private Shared Sub _middlename_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, String).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' Binds the middlename slot; its String type matches the getter and setter below.
                c.Invoke(d, d._middlename, sf)
            End Sub
            Private Shared Function _middlename_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' Returns False without reading e.
                Return False
            End Function
            ''' <summary>
            ''' No rule here, so a patient with no middle name can hold Nothing or an empty string.
            ''' </summary>
            Private Shared Sub _middlename_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _middlename_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As String
                ' Reads middlename straight from the implementation entity on every call.
                Return d.ImplementationEntity.middlename
            End Function
            Private Shared Sub _middlename_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As String)
                ' Overwrites middlename with v; the earlier value is not kept by this class.
                d.ImplementationEntity.middlename = v
            End Sub
            ''' <summary>
            ''' Empty change hook, so nothing derived from middlename is updated from here.
            ''' </summary>
            Private Shared Sub _middlename_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            Private Shared Sub _salutation_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, String).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' Binds the salutation slot as String data, so titles are not limited to a fixed
                ' set by the storage type.
                c.Invoke(d, d._salutation, sf)
            End Sub
            Private Shared Function _salutation_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' Always False, so salutation can be edited in every entity state.
                Return False
            End Function
            ''' <summary>
            ''' Empty, so a salutation such as 'Dr' and one such as 'dr.' both pass this hook
            ''' unchanged.
            ''' </summary>
            Private Shared Sub _salutation_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _salutation_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As String
                ' Returns the stored salutation as is; nothing is inferred from sex.
                Return d.ImplementationEntity.salutation
            End Function
            Private Shared Sub _salutation_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As String)
                ' No case or spelling mapping is applied: 'MR' and 'Mr' are stored as two
                ' different strings.
                d.ImplementationEntity.salutation = v
            End Sub
            ''' <summary>
            ''' Empty, so a salutation change does not update sex or any name field.
            ''' </summary>
            Private Shared Sub _salutation_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            Private Shared Sub _prefname_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, String).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' Binds the prefname slot, which is stored apart from firstname and givennames.
                c.Invoke(d, d._prefname, sf)
            End Sub
            Private Shared Function _prefname_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' No condition is checked; prefname stays editable.
                Return False
            End Function
            ''' <summary>
            ''' Empty, so prefname may equal firstname, differ from it, or be Nothing.
            ''' </summary>
            Private Shared Sub _prefname_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _prefname_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As String
                ' Returns prefname only. When it is Nothing, this getter does not substitute
                ' firstname.
                Return d.ImplementationEntity.prefname
            End Function
            Private Shared Sub _prefname_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As String)
                ' Writes v into prefname alone; firstname is left untouched.
                d.ImplementationEntity.prefname = v
            End Sub
            ''' <summary>
            ''' Empty, so a prefname change does not update any other name field from here.
            ''' </summary>
            Private Shared Sub _prefname_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            Private Shared Sub _street1_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, String).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' Binds the street1 slot, a String. Because mailingstreet1 is also a String slot,
                ' swapping the two fields here would still compile and would cross the home and
                ' mailing streets.
                c.Invoke(d, d._street1, sf)
            End Sub
            Private Shared Function _street1_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' Returns False regardless of e.
                Return False
            End Function
            ''' <summary>
            ''' Empty, so an empty or Nothing street1 passes this hook.
            ''' </summary>
            Private Shared Sub _street1_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _street1_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As String
                ' Reads street1 only; it does not fall back to mailingstreet1 when street1 is
                ' Nothing.
                Return d.ImplementationEntity.street1
            End Function
            Private Shared Sub _street1_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As String)
                ' Stores v as given, with no trimming and no length limit applied in this layer.
                d.ImplementationEntity.street1 = v
            End Sub
            ''' <summary>
            ''' Empty, so a street1 change starts no follow-up from this class.
            ''' </summary>
            Private Shared Sub _street1_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            Private Shared Sub _street2_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, String).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' Binds the street2 slot; street2 and street1 are independent strings.
                c.Invoke(d, d._street2, sf)
            End Sub
            Private Shared Function _street2_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' No condition is tested; street2 stays editable even when street1 is Nothing.
                Return False
            End Function
            ''' <summary>
            ''' Empty, so street2 may hold a value while street1 is Nothing.
            ''' </summary>
            Private Shared Sub _street2_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _street2_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As String
                ' Returns street2 exactly as stored.
                Return d.ImplementationEntity.street2
            End Function
            Private Shared Sub _street2_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As String)
                ' Writes street2 alone; text is not moved between street1 and street2.
                d.ImplementationEntity.street2 = v
            End Sub
            ''' <summary>
            ''' Empty change hook for street2.
            ''' </summary>
            Private Shared Sub _street2_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            Private Shared Sub _suburb_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, String).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' Binds the suburb slot, held as String data.
                c.Invoke(d, d._suburb, sf)
            End Sub
            Private Shared Function _suburb_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' suburb is editable in every state, since this returns False without reading e.
                Return False
            End Function
            ''' <summary>
            ''' Empty, so suburb is not checked against postcode; for example, a suburb and a
            ''' postcode of 800 are not tested for a match.
            ''' </summary>
            Private Shared Sub _suburb_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _suburb_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As String
                ' Returns the stored suburb with its case as stored.
                Return d.ImplementationEntity.suburb
            End Function
            Private Shared Sub _suburb_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As String)
                ' Stores v with no case change, so 'darwin' and 'DARWIN' are kept as different
                ' strings.
                d.ImplementationEntity.suburb = v
            End Sub
            ''' <summary>
            ''' Empty, so a suburb change does not update postcode.
            ''' </summary>
            Private Shared Sub _suburb_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            Private Shared Sub _postcode_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, Global.System.Nullable(Of Short)).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' The slot type is Nullable(Of Short) data, matching the getter and setter below;
                ' a change of postcode's type has to touch all three signatures together.
                c.Invoke(d, d._postcode, sf)
            End Sub
            Private Shared Function _postcode_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' Returns False without reading e, so postcode stays editable.
                Return False
            End Function
            ''' <summary>
            ''' Empty, so both Nothing and 0 pass this hook for postcode.
            ''' </summary>
            Private Shared Sub _postcode_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' The postcode is a nullable Short, so it holds Nothing or a whole number from
            ''' -32768 to 32767. A leading zero is not kept: 0800 is stored and read back as
            ''' 800. Letters and spaces cannot be held at all.
            ''' </summary>
            Private Shared Function _postcode_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As Global.System.Nullable(Of Short)
                ' Returns Nothing when no postcode is held. Callers that show it as text must
                ' handle that case, and add back any leading zero they need.
                Return d.ImplementationEntity.postcode
            End Function
            ''' <summary>
            ''' No range or digit-count check happens here, and Validate above adds nothing. A
            ''' value such as -5 is passed on exactly as given.
            ''' </summary>
            Private Shared Sub _postcode_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As Global.System.Nullable(Of Short))
                ' v is already a Short, so a number such as 40000 cannot arrive here. Any
                ' narrowing to Short, and any failure from it, happens where the caller converts
                ' the value.
                d.ImplementationEntity.postcode = v
            End Sub
            ''' <summary>
            ''' Empty, so a postcode change is not copied into mailingpostcode.
            ''' </summary>
            Private Shared Sub _postcode_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            ''' <summary>
            ''' The mailing address fields are stored apart from street1, street2, suburb and
            ''' postcode. Each setter writes only its own field and every change hook is empty,
            ''' so editing the home address leaves the mailing address as it was.
            ''' </summary>
            Private Shared Sub _mailingname_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, String).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' Binds the mailingname slot, a String kept apart from every name field above.
                c.Invoke(d, d._mailingname, sf)
            End Sub
            Private Shared Function _mailingname_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' Returns False whatever e holds.
                Return False
            End Function
            ''' <summary>
            ''' Empty, so mailingname is not checked against surname or firstname.
            ''' </summary>
            Private Shared Sub _mailingname_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _mailingname_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As String
                ' Returns mailingname only; it is not built from salutation or the name fields
                ' when Nothing.
                Return d.ImplementationEntity.mailingname
            End Function
            Private Shared Sub _mailingname_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As String)
                ' Stores v as given into mailingname alone.
                d.ImplementationEntity.mailingname = v
            End Sub
            ''' <summary>
            ''' Empty change hook for mailingname.
            ''' </summary>
            Private Shared Sub _mailingname_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            Private Shared Sub _mailingstreet1_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, String).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' Binds the mailingstreet1 slot; it must stay paired with _mailingstreet1 rather
                ' than _street1, since both are String slots and a swap would compile.
                c.Invoke(d, d._mailingstreet1, sf)
            End Sub
            Private Shared Function _mailingstreet1_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' No condition is checked; mailingstreet1 stays editable.
                Return False
            End Function
            ''' <summary>
            ''' Empty, so mailingstreet1 may be Nothing while street1 holds a value.
            ''' </summary>
            Private Shared Sub _mailingstreet1_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _mailingstreet1_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As String
                ' Returns mailingstreet1 with no fallback to street1.
                Return d.ImplementationEntity.mailingstreet1
            End Function
            Private Shared Sub _mailingstreet1_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As String)
                ' Writes mailingstreet1 only; street1 is not touched.
                d.ImplementationEntity.mailingstreet1 = v
            End Sub
            ''' <summary>
            ''' Empty, so a mailing street change does not reach the home street.
            ''' </summary>
            Private Shared Sub _mailingstreet1_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            Private Shared Sub _mailingstreet2_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, String).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' Binds the mailingstreet2 slot as String data.
                c.Invoke(d, d._mailingstreet2, sf)
            End Sub
            Private Shared Function _mailingstreet2_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' Returns False without reading e.
                Return False
            End Function
            ''' <summary>
            ''' Empty validation hook, so any string or Nothing is accepted.
            ''' </summary>
            Private Shared Sub _mailingstreet2_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _mailingstreet2_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As String
                ' Reads mailingstreet2 on each call; nothing is cached here.
                Return d.ImplementationEntity.mailingstreet2
            End Function
            Private Shared Sub _mailingstreet2_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As String)
                ' Stores v exactly, including an empty string.
                d.ImplementationEntity.mailingstreet2 = v
            End Sub
            ''' <summary>
            ''' Empty change hook for mailingstreet2.
            ''' </summary>
            Private Shared Sub _mailingstreet2_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            Private Shared Sub _mailingsuburb_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, String).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' Binds the mailingsuburb slot, separate from suburb.
                c.Invoke(d, d._mailingsuburb, sf)
            End Sub
            Private Shared Function _mailingsuburb_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' Always False, so mailingsuburb is editable in every state.
                Return False
            End Function
            ''' <summary>
            ''' Empty, so mailingsuburb is not matched against mailingpostcode.
            ''' </summary>
            Private Shared Sub _mailingsuburb_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _mailingsuburb_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As String
                ' Returns mailingsuburb with no fallback to suburb.
                Return d.ImplementationEntity.mailingsuburb
            End Function
            Private Shared Sub _mailingsuburb_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As String)
                ' Writes v into mailingsuburb alone; suburb keeps its own value.
                d.ImplementationEntity.mailingsuburb = v
            End Sub
            ''' <summary>
            ''' Empty change hook for mailingsuburb.
            ''' </summary>
            Private Shared Sub _mailingsuburb_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            Private Shared Sub _mailingpostcode_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, Global.System.Nullable(Of Short)).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' Binds Nullable(Of Short) data for mailingpostcode, the same slot type as
                ' postcode.
                c.Invoke(d, d._mailingpostcode, sf)
            End Sub
            Private Shared Function _mailingpostcode_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' No condition is tested; mailingpostcode stays editable.
                Return False
            End Function
            ''' <summary>
            ''' Empty, so mailingpostcode may be Nothing even when postcode holds a value.
            ''' </summary>
            Private Shared Sub _mailingpostcode_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' The mailing postcode has the same nullable Short storage as postcode, so the
            ''' same range and the same loss of leading zeros apply.
            ''' </summary>
            Private Shared Function _mailingpostcode_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As Global.System.Nullable(Of Short)
                ' Returns Nothing when no mailing postcode is held; it is not filled from
                ' postcode.
                Return d.ImplementationEntity.mailingpostcode
            End Function
            ''' <summary>
            ''' Like the postcode setter, this passes the value on with no range or digit-count
            ''' check.
            ''' </summary>
            Private Shared Sub _mailingpostcode_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As Global.System.Nullable(Of Short))
                ' postcode is not read, so the two can differ, for example 800 here and Nothing in
                ' postcode.
                d.ImplementationEntity.mailingpostcode = v
            End Sub
            ''' <summary>
            ''' Empty change hook for mailingpostcode.
            ''' </summary>
            Private Shared Sub _mailingpostcode_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            ''' <summary>
            ''' Phone numbers are held as strings, so leading zeros, spaces and symbols are
            ''' kept, unlike the Short postcodes. phoneh, phonew, phonem and phonef are four
            ''' independent fields with no format check in their Validate hooks.
            ''' </summary>
            Private Shared Sub _phoneh_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, String).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' Binds the phoneh slot as String data.
                c.Invoke(d, d._phoneh, sf)
            End Sub
            Private Shared Function _phoneh_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' Returns False without reading e.
                Return False
            End Function
            ''' <summary>
            ''' Empty, so a phoneh with letters or no digits at all passes this hook.
            ''' </summary>
            Private Shared Sub _phoneh_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _phoneh_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As String
                ' Returns phoneh as stored, with spaces and brackets as entered.
                Return d.ImplementationEntity.phoneh
            End Function
            Private Shared Sub _phoneh_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As String)
                ' A value such as '(02) 1234 5678' is stored character for character; this layer
                ' strips no spaces or brackets.
                d.ImplementationEntity.phoneh = v
            End Sub
            ''' <summary>
            ''' Empty, so a phoneh change does not touch phonew, phonem or phonef.
            ''' </summary>
            Private Shared Sub _phoneh_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            Private Shared Sub _phonew_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, String).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' Binds the phonew slot; it differs from phoneh only in the field passed.
                c.Invoke(d, d._phonew, sf)
            End Sub
            Private Shared Function _phonew_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' No condition is checked; phonew stays editable.
                Return False
            End Function
            ''' <summary>
            ''' Empty validation hook, so any string or Nothing is accepted for phonew.
            ''' </summary>
            Private Shared Sub _phonew_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _phonew_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As String
                ' Reads phonew only; it does not fall back to any other phone field.
                Return d.ImplementationEntity.phonew
            End Function
            Private Shared Sub _phonew_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As String)
                ' Stores v into phonew unchanged.
                d.ImplementationEntity.phonew = v
            End Sub
            ''' <summary>
            ''' Empty change hook for phonew.
            ''' </summary>
            Private Shared Sub _phonew_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            Private Shared Sub _phonem_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, String).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' Binds the phonem slot as String data.
                c.Invoke(d, d._phonem, sf)
            End Sub
            Private Shared Function _phonem_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' Returns False whatever e holds.
                Return False
            End Function
            ''' <summary>
            ''' Empty, so the same number may be held in phonem and phoneh at once.
            ''' </summary>
            Private Shared Sub _phonem_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _phonem_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As String
                ' Returns phonem exactly as stored.
                Return d.ImplementationEntity.phonem
            End Function
            Private Shared Sub _phonem_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As String)
                ' Writes phonem alone with no formatting.
                d.ImplementationEntity.phonem = v
            End Sub
            ''' <summary>
            ''' Empty change hook for phonem.
            ''' </summary>
            Private Shared Sub _phonem_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            Private Shared Sub _phonef_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, String).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' Binds the phonef slot as String data.
                c.Invoke(d, d._phonef, sf)
            End Sub
            Private Shared Function _phonef_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' No condition is checked; phonef stays editable.
                Return False
            End Function
            ''' <summary>
            ''' Empty validation hook for phonef.
            ''' </summary>
            Private Shared Sub _phonef_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _phonef_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As String
                ' Returns phonef as stored.
                Return d.ImplementationEntity.phonef
            End Function
            Private Shared Sub _phonef_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As String)
                ' Stores v into phonef unchanged.
                d.ImplementationEntity.phonef = v
            End Sub
            ''' <summary>
            ''' Empty change hook for phonef.
            ''' </summary>
            Private Shared Sub _phonef_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            Private Shared Sub _email_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, String).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' Binds the email slot as String data, so any text can be held.
                c.Invoke(d, d._email, sf)
            End Sub
            Private Shared Function _email_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' Returns False without reading e.
                Return False
            End Function
            ''' <summary>
            ''' Adds no results, so no email format is checked here; any string or Nothing is
            ''' accepted.
            ''' </summary>
            Private Shared Sub _email_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _email_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As String
                ' Returns email as stored, with its case kept.
                Return d.ImplementationEntity.email
            End Function
            Private Shared Sub _email_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As String)
                ' No case folding is done: 'A@B' and 'a@b' are stored as two different strings.
                d.ImplementationEntity.email = v
            End Sub
            ''' <summary>
            ''' Empty change hook for email.
            ''' </summary>
            Private Shared Sub _email_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            Private Shared Sub _sex_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, String).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' Binds the sex slot as String data rather than a Boolean or code type, so the
                ' storage itself does not limit the values held.
                c.Invoke(d, d._sex, sf)
            End Sub
            Private Shared Function _sex_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' Always False, so sex stays editable.
                Return False
            End Function
            ''' <summary>
            ''' Adds no results, so sex is not limited to a fixed set of values at this level;
            ''' any string is accepted.
            ''' </summary>
            Private Shared Sub _sex_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _sex_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As String
                ' Returns the stored text with no mapping to a fixed code.
                Return d.ImplementationEntity.sex
            End Function
            Private Shared Sub _sex_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As String)
                ' 'M', 'm' and 'Male' are kept as three different values, since no mapping happens
                ' on the way in.
                d.ImplementationEntity.sex = v
            End Sub
            ''' <summary>
            ''' Empty, so a sex change does not update salutation.
            ''' </summary>
            Private Shared Sub _sex_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            ''' <summary>
            ''' Binds nullable date storage. A patient with no recorded date of birth is held as
            ''' Nothing.
            ''' </summary>
            Private Shared Sub _dob_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, Global.System.Nullable(Of Date)).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' The slot type is Nullable(Of Date) data; the truncating setter below is what
                ' keeps the stored value at a whole day.
                c.Invoke(d, d._dob, sf)
            End Sub
            Private Shared Function _dob_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' Returns False without reading e, so dob stays editable.
                Return False
            End Function
            ''' <summary>
            ''' Adds no results. No ordering between dob and death is enforced at this level,
            ''' and neither date is checked against the current date.
            ''' </summary>
            Private Shared Sub _dob_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' Reads apply no truncation. Only the setter below strips the time, so this
            ''' returns whatever the implementation entity currently holds.
            ''' </summary>
            Private Shared Function _dob_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As Global.System.Nullable(Of Date)
                ' Returns Nothing when no date of birth is held, so callers working out an age
                ' must handle that case.
                Return d.ImplementationEntity.dob
            End Function
            Private Shared Sub _dob_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As Global.System.Nullable(Of Date))
                ' The date of birth goes through TruncateDate before it is stored, so only the
                ' calendar day is kept. A value of 14:30 on a given day is stored as 00:00 on
                ' that same day. Two entries made at different times on one day are therefore
                ' equal once stored, and code that reads the value back gets midnight, not the
                ' time it set.
                d.ImplementationEntity.dob = Global.Microsoft.LightSwitch.Details.Framework.Base.BusinessDetails(Of LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass).TruncateDate(v)
            End Sub
            ''' <summary>
            ''' Empty, so a new dob refreshes nothing derived from it in this class.
            ''' </summary>
            Private Shared Sub _dob_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            Private Shared Sub _death_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, Global.System.Nullable(Of Date)).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' Binds nullable date storage for death. Nothing is the value held when no death
                ' date is recorded.
                c.Invoke(d, d._death, sf)
            End Sub
            Private Shared Function _death_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' Always False, so death stays editable whatever dob holds.
                Return False
            End Function
            ''' <summary>
            ''' As with dob, a death date of any value, including one earlier than dob, adds no
            ''' result here.
            ''' </summary>
            Private Shared Sub _death_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _death_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As Global.System.Nullable(Of Date)
                ' A value set through the setter below reads back at 00:00: set 23:59 on a day,
                ' read 00:00 on that day. The read itself does no truncation.
                Return d.ImplementationEntity.death
            End Function
            Private Shared Sub _death_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As Global.System.Nullable(Of Date))
                ' The death date is truncated the same way as dob, so both hold whole days. A
                ' death recorded at 23:59 and one recorded at 00:05 on the same day are stored
                ' identically.
                d.ImplementationEntity.death = Global.Microsoft.LightSwitch.Details.Framework.Base.BusinessDetails(Of LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass).TruncateDate(v)
            End Sub
            ''' <summary>
            ''' Empty, so setting death does not change dob or any other field.
            ''' </summary>
            Private Shared Sub _death_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            ''' <summary>
            ''' medicareno is a string, so leading zeros are kept, unlike subnum, which is
            ''' numeric.
            ''' </summary>
            Private Shared Sub _medicareno_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, String).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' Binds the medicareno slot as String data.
                c.Invoke(d, d._medicareno, sf)
            End Sub
            Private Shared Function _medicareno_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' Returns False without reading e.
                Return False
            End Function
            ''' <summary>
            ''' Adds no results, so no length or digit check applies to medicareno here.
            ''' </summary>
            Private Shared Sub _medicareno_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _medicareno_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As String
                ' Returns medicareno exactly as stored, leading zeros included.
                Return d.ImplementationEntity.medicareno
            End Function
            Private Shared Sub _medicareno_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As String)
                ' Writes v unchanged; spaces between digit groups are kept.
                d.ImplementationEntity.medicareno = v
            End Sub
            ''' <summary>
            ''' Empty, so a medicareno change does not reset medicareexp or subnum.
            ''' </summary>
            Private Shared Sub _medicareno_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            Private Shared Sub _medicareexp_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, Global.System.Nullable(Of Date)).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' Binds Nullable(Of Date) data for medicareexp.
                c.Invoke(d, d._medicareexp, sf)
            End Sub
            Private Shared Function _medicareexp_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' No condition is checked; medicareexp stays editable.
                Return False
            End Function
            ''' <summary>
            ''' Empty, so an expiry already in the past is not rejected here.
            ''' </summary>
            Private Shared Sub _medicareexp_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _medicareexp_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As Global.System.Nullable(Of Date)
                ' The read applies no truncation, so it returns whatever the implementation entity
                ' holds; a value that came through the setter below is at 00:00.
                Return d.ImplementationEntity.medicareexp
            End Function
            Private Shared Sub _medicareexp_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As Global.System.Nullable(Of Date))
                ' The expiry is truncated to the start of its day, so 09:00 on a given day is
                ' stored as 00:00 on that day. Any comparison against a value that carries a
                ' time of day treats the stored expiry as the very first moment of that day.
                d.ImplementationEntity.medicareexp = Global.Microsoft.LightSwitch.Details.Framework.Base.BusinessDetails(Of LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass).TruncateDate(v)
            End Sub
            ''' <summary>
            ''' Empty change hook for medicareexp.
            ''' </summary>
            Private Shared Sub _medicareexp_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            Private Shared Sub _subnum_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, Global.System.Nullable(Of Short)).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' Binds Nullable(Of Short) data for subnum.
                c.Invoke(d, d._subnum, sf)
            End Sub
            Private Shared Function _subnum_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' Returns False whatever e holds.
                Return False
            End Function
            ''' <summary>
            ''' Empty, so 0 and negative values pass this hook for subnum.
            ''' </summary>
            Private Shared Sub _subnum_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            ''' <summary>
            ''' subnum is a nullable Short, limited to Nothing or -32768 to 32767. A value
            ''' outside that range cannot reach this getter or the setter below.
            ''' </summary>
            Private Shared Function _subnum_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As Global.System.Nullable(Of Short)
                Return d.ImplementationEntity.subnum
            End Function
            Private Shared Sub _subnum_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As Global.System.Nullable(Of Short))
                ' Stores v unchanged; Nothing stays Nothing.
                d.ImplementationEntity.subnum = v
            End Sub
            ''' <summary>
            ''' Empty, so a subnum change does not touch medicareno.
            ''' </summary>
            Private Shared Sub _subnum_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            ''' <summary>
            ''' dvano is a string, so its characters are kept exactly as entered by this layer.
            ''' </summary>
            Private Shared Sub _dvano_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, String).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' The slot is String data, unlike dvaexp below, which binds Date data.
                c.Invoke(d, d._dvano, sf)
            End Sub
            Private Shared Function _dvano_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' No condition is tested; dvano stays editable.
                Return False
            End Function
            ''' <summary>
            ''' Empty, so any string or Nothing passes for dvano.
            ''' </summary>
            Private Shared Sub _dvano_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _dvano_GetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass) As String
                ' Reads dvano afresh on each call.
                Return d.ImplementationEntity.dvano
            End Function
            Private Shared Sub _dvano_SetImplementationValue(d As LightSwitchApplication.Patient.DetailsClass, v As String)
                ' Writes v into dvano with no formatting.
                d.ImplementationEntity.dvano = v
            End Sub
            ''' <summary>
            ''' Empty change hook for dvano.
            ''' </summary>
            Private Shared Sub _dvano_OnValueChanged(e As LightSwitchApplication.Patient)

            End Sub

            ''' <summary>
            ''' Binds nullable date storage for dvaexp, so an unknown date is held as Nothing.
            ''' </summary>
            Private Shared Sub _dvaexp_Stub(c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of LightSwitchApplication.Patient.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Global.LightSwitchApplication.Patient, LightSwitchApplication.Patient.DetailsClass, Global.System.Nullable(Of Date)).Data), d As LightSwitchApplication.Patient.DetailsClass, sf As Object)
                ' As with the other date stubs, d._dvaexp must stay paired with this stub, and its
                ' slot type must match Nullable(Of Date).
                c.Invoke(d, d._dvaexp, sf)
            End Sub
            Private Shared Function _dvaexp_ComputeIsReadOnly(e As LightSwitchApplication.Patient) As Boolean
                ' Returns False without reading e, so dvaexp stays editable.
                Return False
            End Function
            ''' <summary>
            ''' Adds nothing to r, so an expiry of any value, or Nothing, passes this hook.
            ''' </summary>
            Private Shared Sub _dvaexp_Validate(e As LightSwitchApplication.Patient, r As Global.Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

        End Class

    End Class

#End Region

End Class
