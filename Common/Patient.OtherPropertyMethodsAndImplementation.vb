Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Details.Framework
Imports Microsoft.LightSwitch.Details.Framework.Base

Partial Public NotInheritable Class Patient
    Inherits Global.Microsoft.LightSwitch.Framework.Base.EntityObject(Of Patient, Patient.DetailsClass)

    Partial Public NotInheritable Class DetailsClass
        Inherits EntityDetails(Of Patient, Patient.DetailsClass, Patient.DetailsClass.IImplementation, Patient.DetailsClass.PropertySet, EntityCommandSet(Of Patient, Patient.DetailsClass), EntityMethodSet(Of Patient, Patient.DetailsClass))

        Partial Friend Class PropertySetProperties

            ''' <summary>
            ''' Each accessor in this class is Shared and receives the details object d rather than
            ''' a Patient, so one method serves every Patient. The value itself lives on
            ''' d.ImplementationEntity, the object that implements the IImplementation interface
            ''' declared at the end of this class, and it is read afresh on every call.
            ''' </summary>
            Private Shared Function _dvaexp_GetImplementationValue(d As Patient.DetailsClass) As Nullable(Of DateTime)
                ' Reads return the stored value as it stands. Only writes are truncated, so a
                ' value loaded from the store comes back exactly as loaded.
                Return d.ImplementationEntity.dvaexp
            End Function

            ''' <summary>
            ''' This setter pairs with _dvaexp_GetImplementationValue, and both reach the value only
            ''' through d.ImplementationEntity. If d's implementation object is replaced, the next
            ''' read or write acts on the new object, and nothing is cached in between.
            ''' </summary>
            Private Shared Sub _dvaexp_SetImplementationValue(d As Patient.DetailsClass, v As Nullable(Of DateTime))
                ' Every write goes through TruncateDate, so reading dvaexp straight after
                ' setting it can return a value that differs from the one assigned. Compare
                ' dates only after the same truncation. A null v also goes through
                ' TruncateDate.
                d.ImplementationEntity.dvaexp = BusinessDetails(Of Patient, Patient.DetailsClass).TruncateDate(v)
            End Sub

            ''' <summary>
            ''' Changing dvaexp has no side effects; no other field depends on it here.
            ''' </summary>
            Private Shared Sub _dvaexp_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' Each storage property here has a Stub of this shape. The type argument of
            ''' EntityStorageProperty must match the IImplementation property type, here String for
            ''' dvacat. The field passed must be the one that belongs to the same property, or the
            ''' callback will act on another property's storage.
            ''' </summary>
            Private Shared Sub _dvacat_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                ' This hands the backing storage field _dvacat and sf to the callback. The
                ' stub itself reads and writes nothing; the callback decides what happens to
                ' the storage.
                c.Invoke(d, d._dvacat, sf)
            End Sub

            ''' <summary>
            ''' The parameter is the entity e, not the details object d. A read-only rule added here
            ''' can therefore inspect other Patient properties, such as dvano or dvaexp, to decide
            ''' its result.
            ''' </summary>
            Private Shared Function _dvacat_ComputeIsReadOnly(e As Patient) As Boolean
                ' This is always False, so dvacat is editable in every entity state and e is
                ' never consulted. Any rule that should lock the field has to be written here.
                Return False
            End Function

            ''' <summary>
            ''' No result is ever added to r, so null, empty and any other string pass this
            ''' step.
            ''' </summary>
            Private Shared Sub _dvacat_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Unlike the date fields, no helper sits between the stored string and the caller on
            ''' either side. A read returns exactly what d.ImplementationEntity holds, or Nothing
            ''' when no value is set.
            ''' </summary>
            Private Shared Function _dvacat_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.dvacat
            End Function

            Private Shared Sub _dvacat_SetImplementationValue(d As Patient.DetailsClass, v As String)
                ' v is stored exactly as given, with no trimming and no conversion of "" to
                ' Nothing, so an empty string and a null stay distinct.
                d.ImplementationEntity.dvacat = v
            End Sub

            ''' <summary>
            ''' Changing dvacat has no side effects: no other field is recalculated or cleared.
            ''' </summary>
            Private Shared Sub _dvacat_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This has the same shape as _dvacat_Stub, bound to the hccpensno storage field. The
            ''' type argument is String, matching IImplementation.hccpensno.
            ''' </summary>
            Private Shared Sub _hccpensno_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                ' This passes the _hccpensno storage field and sf straight to the callback.
                c.Invoke(d, d._hccpensno, sf)
            End Sub

            Private Shared Function _hccpensno_ComputeIsReadOnly(e As Patient) As Boolean
                ' This is always False, so hccpensno is never read-only.
                Return False
            End Function

            ''' <summary>
            ''' No checks are made, so any string or null is accepted.
            ''' </summary>
            Private Shared Sub _hccpensno_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns the stored card number string, or Nothing when none is held. Leading
            ''' zeros survive because the value was never converted to a number.
            ''' </summary>
            Private Shared Function _hccpensno_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.hccpensno
            End Function

            Private Shared Sub _hccpensno_SetImplementationValue(d As Patient.DetailsClass, v As String)
                ' The card number is stored as a String exactly as entered, so spacing and
                ' leading zeros are kept.
                d.ImplementationEntity.hccpensno = v
            End Sub

            ''' <summary>
            ''' This hook is empty, so a change to hccpensno triggers nothing further. A rule such
            ''' as clearing hccpensexp when the number is removed would have to be added here.
            ''' </summary>
            Private Shared Sub _hccpensno_OnValueChanged(e As Patient)
            End Sub

            Private Shared Sub _hccpensexp_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Nullable(Of DateTime)).Data), d As Patient.DetailsClass, sf As Object)
                ' This passes the _hccpensexp storage field and sf to the callback unchanged.
                c.Invoke(d, d._hccpensexp, sf)
            End Sub

            ''' <summary>
            ''' This always returns False, so hccpensexp stays editable whatever the state of
            ''' hccpensno. The two are not linked by any read-only rule.
            ''' </summary>
            Private Shared Function _hccpensexp_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done, so a null or past expiry date is accepted.
            ''' </summary>
            Private Shared Sub _hccpensexp_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' The result is Nullable(Of DateTime), so a missing expiry comes back as Nothing. A
            ''' caller comparing it with a date must test HasValue first, or the comparison itself
            ''' yields Nothing.
            ''' </summary>
            Private Shared Function _hccpensexp_GetImplementationValue(d As Patient.DetailsClass) As Nullable(Of DateTime)
                Return d.ImplementationEntity.hccpensexp
            End Function

            Private Shared Sub _hccpensexp_SetImplementationValue(d As Patient.DetailsClass, v As Nullable(Of DateTime))
                ' Like dvaexp, hccpensexp is passed through TruncateDate on write and returned
                ' unchanged on read. Any further date field should follow the same rule, so
                ' that all dates on this entity share one precision.
                d.ImplementationEntity.hccpensexp = BusinessDetails(Of Patient, Patient.DetailsClass).TruncateDate(v)
            End Sub

            ''' <summary>
            ''' No follow-up happens on change, and writing a new expiry date does not touch
            ''' hccpensno.
            ''' </summary>
            Private Shared Sub _hccpensexp_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' The type argument Nullable(Of Integer) must stay in step with
            ''' IImplementation.ethnicityno. Changing the column type means changing this Stub, the
            ''' getter, the setter and the interface together.
            ''' </summary>
            Private Shared Sub _ethnicityno_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Nullable(Of Integer)).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._ethnicityno, sf)
            End Sub

            ''' <summary>
            ''' This returns False regardless of e, so ethnicityno can be edited in every entity
            ''' state.
            ''' </summary>
            Private Shared Function _ethnicityno_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' Nothing is added to r, so any Integer and Nothing pass. A check against known codes
            ''' would be made here by adding a result to r.
            ''' </summary>
            Private Shared Sub _ethnicityno_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _ethnicityno_GetImplementationValue(d As Patient.DetailsClass) As Nullable(Of Integer)
                ' A null result means no ethnicity is recorded; callers must handle Nothing.
                Return d.ImplementationEntity.ethnicityno
            End Function

            Private Shared Sub _ethnicityno_SetImplementationValue(d As Patient.DetailsClass, v As Nullable(Of Integer))
                ' Any Integer or Nothing is stored. No check is made that the number is one of
                ' a known set.
                d.ImplementationEntity.ethnicityno = v
            End Sub

            ''' <summary>
            ''' No dependent field is recalculated or cleared when ethnicityno changes.
            ''' </summary>
            Private Shared Sub _ethnicityno_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the occupation storage field to c together with sf, typed as String
            ''' storage.
            ''' </summary>
            Private Shared Sub _occupation_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._occupation, sf)
            End Sub

            ''' <summary>
            ''' Occupation is editable at all times, since e is never inspected.
            ''' </summary>
            Private Shared Function _occupation_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' The body is empty, so occupation is free text here, with no length or content rule.
            ''' </summary>
            Private Shared Sub _occupation_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns occupation as stored, or Nothing when unset.
            ''' </summary>
            Private Shared Function _occupation_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.occupation
            End Function

            ''' <summary>
            ''' v is stored verbatim, so Nothing and an empty string remain distinct values after
            ''' the write.
            ''' </summary>
            Private Shared Sub _occupation_SetImplementationValue(d As Patient.DetailsClass, v As String)
                d.ImplementationEntity.occupation = v
            End Sub

            ''' <summary>
            ''' There is no reaction to a change, and occupation is not linked to employer or any
            ''' other field.
            ''' </summary>
            Private Shared Sub _occupation_OnValueChanged(e As Patient)
            End Sub

            Private Shared Sub _usualdoctoruserno_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Nullable(Of Integer)).Data), d As Patient.DetailsClass, sf As Object)
                ' This passes the _usualdoctoruserno storage field and sf to the callback.
                c.Invoke(d, d._usualdoctoruserno, sf)
            End Sub

            ''' <summary>
            ''' This always returns False, so the usual doctor can be reassigned at any time.
            ''' </summary>
            Private Shared Function _usualdoctoruserno_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' Nothing is added to r, and the number is not compared with doctorid or doctorno, so
            ''' the three may disagree and still pass.
            ''' </summary>
            Private Shared Sub _usualdoctoruserno_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns the stored Nullable(Of Integer) unchanged, and it is Nothing when no
            ''' value has been set.
            ''' </summary>
            Private Shared Function _usualdoctoruserno_GetImplementationValue(d As Patient.DetailsClass) As Nullable(Of Integer)
                Return d.ImplementationEntity.usualdoctoruserno
            End Function

            Private Shared Sub _usualdoctoruserno_SetImplementationValue(d As Patient.DetailsClass, v As Nullable(Of Integer))
                ' This writes only usualdoctoruserno. doctorid and doctorno are separate
                ' fields and are not changed, so keeping the three consistent is left to the
                ' caller.
                d.ImplementationEntity.usualdoctoruserno = v
            End Sub

            ''' <summary>
            ''' This hook is empty. If the three doctor fields are ever to be kept in step
            ''' automatically, this hook and those of doctorid and doctorno are where the copying
            ''' would go.
            ''' </summary>
            Private Shared Sub _usualdoctoruserno_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This hands the doctorid storage field, typed Nullable(Of Integer), to c together
            ''' with sf.
            ''' </summary>
            Private Shared Sub _doctorid_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Nullable(Of Integer)).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._doctorid, sf)
            End Sub

            ''' <summary>
            ''' The constant False keeps doctorid editable even while usualdoctoruserno or doctorno
            ''' is set.
            ''' </summary>
            Private Shared Function _doctorid_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done, so a doctorid that disagrees with doctorno passes.
            ''' </summary>
            Private Shared Sub _doctorid_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns doctorid as stored, with Nothing for no value.
            ''' </summary>
            Private Shared Function _doctorid_GetImplementationValue(d As Patient.DetailsClass) As Nullable(Of Integer)
                Return d.ImplementationEntity.doctorid
            End Function

            Private Shared Sub _doctorid_SetImplementationValue(d As Patient.DetailsClass, v As Nullable(Of Integer))
                ' This writes only doctorid. usualdoctoruserno and doctorno keep their values.
                d.ImplementationEntity.doctorid = v
            End Sub

            ''' <summary>
            ''' A change to doctorid has no side effects.
            ''' </summary>
            Private Shared Sub _doctorid_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This hands the doctorno storage field and sf to c.
            ''' </summary>
            Private Shared Sub _doctorno_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Nullable(Of Integer)).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._doctorno, sf)
            End Sub

            ''' <summary>
            ''' The constant False applies to every Patient.
            ''' </summary>
            Private Shared Function _doctorno_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' The body is empty, so any Integer or Nothing is accepted for doctorno.
            ''' </summary>
            Private Shared Sub _doctorno_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns doctorno unchanged from the implementation object.
            ''' </summary>
            Private Shared Function _doctorno_GetImplementationValue(d As Patient.DetailsClass) As Nullable(Of Integer)
                Return d.ImplementationEntity.doctorno
            End Function

            Private Shared Sub _doctorno_SetImplementationValue(d As Patient.DetailsClass, v As Nullable(Of Integer))
                ' This writes only doctorno. doctorid and usualdoctoruserno keep their values.
                d.ImplementationEntity.doctorno = v
            End Sub

            ''' <summary>
            ''' No side effects occur on change, so doctorid and usualdoctoruserno are left as they
            ''' were.
            ''' </summary>
            Private Shared Sub _doctorno_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This hands the healthfundno storage field, typed Nullable(Of Integer), to c.
            ''' </summary>
            Private Shared Sub _healthfundno_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Nullable(Of Integer)).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._healthfundno, sf)
            End Sub

            ''' <summary>
            ''' healthfundno is never read-only.
            ''' </summary>
            Private Shared Function _healthfundno_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No check ties healthfundno to fundmember. A fund without a member number passes, and
            ''' so does a member number without a fund.
            ''' </summary>
            Private Shared Sub _healthfundno_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns Nothing when no fund is stored.
            ''' </summary>
            Private Shared Function _healthfundno_GetImplementationValue(d As Patient.DetailsClass) As Nullable(Of Integer)
                Return d.ImplementationEntity.healthfundno
            End Function

            Private Shared Sub _healthfundno_SetImplementationValue(d As Patient.DetailsClass, v As Nullable(Of Integer))
                ' Changing or clearing healthfundno leaves fundmember and fundupi as they
                ' were, so a stale member number can remain after the fund changes.
                d.ImplementationEntity.healthfundno = v
            End Sub

            ''' <summary>
            ''' This hook is empty. Any clearing of fundmember and fundupi on a change of fund would
            ''' belong here, because the setter writes only healthfundno.
            ''' </summary>
            Private Shared Sub _healthfundno_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the fundmember storage field and sf to c.
            ''' </summary>
            Private Shared Sub _fundmember_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._fundmember, sf)
            End Sub

            ''' <summary>
            ''' fundmember is editable even when healthfundno is Nothing.
            ''' </summary>
            Private Shared Function _fundmember_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done, so an empty or null member number passes.
            ''' </summary>
            Private Shared Sub _fundmember_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns the member number string exactly as stored.
            ''' </summary>
            Private Shared Function _fundmember_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.fundmember
            End Function

            Private Shared Sub _fundmember_SetImplementationValue(d As Patient.DetailsClass, v As String)
                ' fundmember is stored as entered, with no length or format check.
                d.ImplementationEntity.fundmember = v
            End Sub

            ''' <summary>
            ''' A change to fundmember has no side effects.
            ''' </summary>
            Private Shared Sub _fundmember_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the fundupi storage field and sf to c.
            ''' </summary>
            Private Shared Sub _fundupi_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._fundupi, sf)
            End Sub

            ''' <summary>
            ''' The constant False means fundupi is never locked.
            ''' </summary>
            Private Shared Function _fundupi_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No check is made on the format or presence of fundupi.
            ''' </summary>
            Private Shared Sub _fundupi_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns fundupi as stored, or Nothing.
            ''' </summary>
            Private Shared Function _fundupi_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.fundupi
            End Function

            Private Shared Sub _fundupi_SetImplementationValue(d As Patient.DetailsClass, v As String)
                ' fundupi is stored as entered. Nothing ties it to healthfundno.
                d.ImplementationEntity.fundupi = v
            End Sub

            ''' <summary>
            ''' A change to fundupi has no side effects.
            ''' </summary>
            Private Shared Sub _fundupi_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the maritalstatus storage field, typed as String, to c.
            ''' </summary>
            Private Shared Sub _maritalstatus_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._maritalstatus, sf)
            End Sub

            ''' <summary>
            ''' The constant False leaves maritalstatus editable.
            ''' </summary>
            Private Shared Function _maritalstatus_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done here. A fixed set of status values, if one were wanted, would
            ''' be enforced by adding results to r here.
            ''' </summary>
            Private Shared Sub _maritalstatus_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns the stored string, or Nothing when unset.
            ''' </summary>
            Private Shared Function _maritalstatus_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.maritalstatus
            End Function

            Private Shared Sub _maritalstatus_SetImplementationValue(d As Patient.DetailsClass, v As String)
                ' maritalstatus is free text here. Any string, including empty or null, is
                ' accepted.
                d.ImplementationEntity.maritalstatus = v
            End Sub

            ''' <summary>
            ''' A change to maritalstatus has no side effects.
            ''' </summary>
            Private Shared Sub _maritalstatus_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' The Stub's type argument is Nullable(Of Short), to match
            ''' IImplementation.labourforcestatus, and changing the column type means changing both.
            ''' </summary>
            Private Shared Sub _labourforcestatus_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Nullable(Of Short)).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._labourforcestatus, sf)
            End Sub

            ''' <summary>
            ''' labourforcestatus is never read-only.
            ''' </summary>
            Private Shared Function _labourforcestatus_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' Nothing is added to r, so every Short value from -32768 to 32767, and Nothing, is
            ''' accepted.
            ''' </summary>
            Private Shared Sub _labourforcestatus_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _labourforcestatus_GetImplementationValue(d As Patient.DetailsClass) As Nullable(Of Short)
                ' A Short code or Nothing comes back. The meaning of each code is not defined
                ' in this class.
                Return d.ImplementationEntity.labourforcestatus
            End Function

            Private Shared Sub _labourforcestatus_SetImplementationValue(d As Patient.DetailsClass, v As Nullable(Of Short))
                ' Any Short value or Nothing is stored. No check is made that the code is one
                ' the rest of the program expects.
                d.ImplementationEntity.labourforcestatus = v
            End Sub

            ''' <summary>
            ''' No other field reacts to a change of labourforcestatus.
            ''' </summary>
            Private Shared Sub _labourforcestatus_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the privacycontact storage field, typed Nullable(Of Short), to c.
            ''' </summary>
            Private Shared Sub _privacycontact_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Nullable(Of Short)).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._privacycontact, sf)
            End Sub

            ''' <summary>
            ''' privacycontact is never locked, so it can be changed in any state.
            ''' </summary>
            Private Shared Function _privacycontact_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No range check is applied to the code here.
            ''' </summary>
            Private Shared Sub _privacycontact_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _privacycontact_GetImplementationValue(d As Patient.DetailsClass) As Nullable(Of Short)
                ' A null privacycontact means no preference is recorded; callers must handle
                ' Nothing.
                Return d.ImplementationEntity.privacycontact
            End Function

            Private Shared Sub _privacycontact_SetImplementationValue(d As Patient.DetailsClass, v As Nullable(Of Short))
                ' Any Short value or Nothing is stored without a range check.
                d.ImplementationEntity.privacycontact = v
            End Sub

            ''' <summary>
            ''' There is no change handler, so privacynotes is not updated or cleared when
            ''' privacycontact changes.
            ''' </summary>
            Private Shared Sub _privacycontact_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the privacynotes storage field and sf to c.
            ''' </summary>
            Private Shared Sub _privacynotes_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._privacynotes, sf)
            End Sub

            ''' <summary>
            ''' The constant False leaves privacynotes editable.
            ''' </summary>
            Private Shared Function _privacynotes_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done, so text of any length, an empty string or Nothing passes.
            ''' </summary>
            Private Shared Sub _privacynotes_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns privacynotes as stored.
            ''' </summary>
            Private Shared Function _privacynotes_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.privacynotes
            End Function

            Private Shared Sub _privacynotes_SetImplementationValue(d As Patient.DetailsClass, v As String)
                ' privacynotes is kept apart from notes through notes5, so writing here leaves
                ' those untouched.
                d.ImplementationEntity.privacynotes = v
            End Sub

            ''' <summary>
            ''' A change to privacynotes has no side effects.
            ''' </summary>
            Private Shared Sub _privacynotes_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the notes storage field. Each of notes2 to notes5 has its own Stub and
            ''' storage field of the same String type.
            ''' </summary>
            Private Shared Sub _notes_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._notes, sf)
            End Sub

            ''' <summary>
            ''' The constant False means notes is always editable.
            ''' </summary>
            Private Shared Function _notes_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done on notes.
            ''' </summary>
            Private Shared Sub _notes_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns notes as stored, or Nothing.
            ''' </summary>
            Private Shared Function _notes_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.notes
            End Function

            Private Shared Sub _notes_SetImplementationValue(d As Patient.DetailsClass, v As String)
                ' notes, notes2, notes3, notes4 and notes5 are independent fields. Writing one
                ' never changes another, and none is filled or shifted automatically.
                d.ImplementationEntity.notes = v
            End Sub

            ''' <summary>
            ''' A change to notes has no side effects, and the other note fields are not touched.
            ''' </summary>
            Private Shared Sub _notes_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the notes2 storage field and sf to c.
            ''' </summary>
            Private Shared Sub _notes2_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._notes2, sf)
            End Sub

            ''' <summary>
            ''' The constant False means notes2 is always editable.
            ''' </summary>
            Private Shared Function _notes2_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done, so any string or Nothing passes.
            ''' </summary>
            Private Shared Sub _notes2_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns notes2 as stored.
            ''' </summary>
            Private Shared Function _notes2_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.notes2
            End Function

            Private Shared Sub _notes2_SetImplementationValue(d As Patient.DetailsClass, v As String)
                ' notes2 is stored as given and does not depend on notes being set.
                d.ImplementationEntity.notes2 = v
            End Sub

            ''' <summary>
            ''' A change to notes2 has no side effects.
            ''' </summary>
            Private Shared Sub _notes2_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the notes3 storage field and sf to c.
            ''' </summary>
            Private Shared Sub _notes3_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._notes3, sf)
            End Sub

            ''' <summary>
            ''' The constant False means notes3 is always editable.
            ''' </summary>
            Private Shared Function _notes3_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done on notes3.
            ''' </summary>
            Private Shared Sub _notes3_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns notes3 as stored.
            ''' </summary>
            Private Shared Function _notes3_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.notes3
            End Function

            Private Shared Sub _notes3_SetImplementationValue(d As Patient.DetailsClass, v As String)
                ' notes3 is stored as given.
                d.ImplementationEntity.notes3 = v
            End Sub

            ''' <summary>
            ''' A change to notes3 has no side effects.
            ''' </summary>
            Private Shared Sub _notes3_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the notes4 storage field and sf to c.
            ''' </summary>
            Private Shared Sub _notes4_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._notes4, sf)
            End Sub

            ''' <summary>
            ''' The constant False means notes4 is always editable.
            ''' </summary>
            Private Shared Function _notes4_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done on notes4.
            ''' </summary>
            Private Shared Sub _notes4_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns notes4 as stored.
            ''' </summary>
            Private Shared Function _notes4_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.notes4
            End Function

            Private Shared Sub _notes4_SetImplementationValue(d As Patient.DetailsClass, v As String)
                ' notes4 is stored as given.
                d.ImplementationEntity.notes4 = v
            End Sub

            ''' <summary>
            ''' A change to notes4 has no side effects.
            ''' </summary>
            Private Shared Sub _notes4_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the notes5 storage field and sf to c.
            ''' </summary>
            Private Shared Sub _notes5_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._notes5, sf)
            End Sub

            ''' <summary>
            ''' The constant False means notes5 is always editable.
            ''' </summary>
            Private Shared Function _notes5_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done on notes5.
            ''' </summary>
            Private Shared Sub _notes5_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns notes5 as stored.
            ''' </summary>
            Private Shared Function _notes5_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.notes5
            End Function

            Private Shared Sub _notes5_SetImplementationValue(d As Patient.DetailsClass, v As String)
                ' notes5 is stored as given.
                d.ImplementationEntity.notes5 = v
            End Sub

            ''' <summary>
            ''' A change to notes5 has no side effects.
            ''' </summary>
            Private Shared Sub _notes5_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This hands the nextofkinrelationshipno storage field, typed Nullable(Of Integer), to
            ''' c.
            ''' </summary>
            Private Shared Sub _nextofkinrelationshipno_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Nullable(Of Integer)).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._nextofkinrelationshipno, sf)
            End Sub

            ''' <summary>
            ''' This always returns False, so the relationship can be edited even when nextofkin is
            ''' empty.
            ''' </summary>
            Private Shared Function _nextofkinrelationshipno_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' Nothing is added to r, so no relationship code is required or checked.
            ''' </summary>
            Private Shared Sub _nextofkinrelationshipno_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns the stored relationship number, or Nothing.
            ''' </summary>
            Private Shared Function _nextofkinrelationshipno_GetImplementationValue(d As Patient.DetailsClass) As Nullable(Of Integer)
                Return d.ImplementationEntity.nextofkinrelationshipno
            End Function

            Private Shared Sub _nextofkinrelationshipno_SetImplementationValue(d As Patient.DetailsClass, v As Nullable(Of Integer))
                ' Nothing is allowed, so a next of kin can be recorded without a relationship
                ' number, and the number is not checked against any list.
                d.ImplementationEntity.nextofkinrelationshipno = v
            End Sub

            ''' <summary>
            ''' A change to nextofkinrelationshipno has no side effects.
            ''' </summary>
            Private Shared Sub _nextofkinrelationshipno_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the nextofkin storage field and sf to c.
            ''' </summary>
            Private Shared Sub _nextofkin_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._nextofkin, sf)
            End Sub

            ''' <summary>
            ''' The constant False means nextofkin is always editable.
            ''' </summary>
            Private Shared Function _nextofkin_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done, so a blank or null name passes even when the next-of-kin
            ''' address fields are filled.
            ''' </summary>
            Private Shared Sub _nextofkin_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns nextofkin as stored.
            ''' </summary>
            Private Shared Function _nextofkin_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.nextofkin
            End Function

            Private Shared Sub _nextofkin_SetImplementationValue(d As Patient.DetailsClass, v As String)
                ' nextofkin is independent of nextofkinrelationshipno. Either can be set or
                ' cleared without the other.
                d.ImplementationEntity.nextofkin = v
            End Sub

            ''' <summary>
            ''' Changing nextofkin does not clear or update the relationship, address or phone
            ''' fields.
            ''' </summary>
            Private Shared Sub _nextofkin_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the nextofkinstreet1 storage field and sf to c.
            ''' </summary>
            Private Shared Sub _nextofkinstreet1_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._nextofkinstreet1, sf)
            End Sub

            ''' <summary>
            ''' The constant False means nextofkinstreet1 is always editable.
            ''' </summary>
            Private Shared Function _nextofkinstreet1_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done on the first street line.
            ''' </summary>
            Private Shared Sub _nextofkinstreet1_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns nextofkinstreet1 as stored.
            ''' </summary>
            Private Shared Function _nextofkinstreet1_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.nextofkinstreet1
            End Function

            Private Shared Sub _nextofkinstreet1_SetImplementationValue(d As Patient.DetailsClass, v As String)
                ' The street lines are stored as two separate strings. Nothing moves text
                ' between them if one is empty.
                d.ImplementationEntity.nextofkinstreet1 = v
            End Sub

            ''' <summary>
            ''' A change to nextofkinstreet1 has no side effects.
            ''' </summary>
            Private Shared Sub _nextofkinstreet1_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the nextofkinstreet2 storage field and sf to c.
            ''' </summary>
            Private Shared Sub _nextofkinstreet2_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._nextofkinstreet2, sf)
            End Sub

            ''' <summary>
            ''' The constant False means nextofkinstreet2 is always editable.
            ''' </summary>
            Private Shared Function _nextofkinstreet2_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done on the second street line.
            ''' </summary>
            Private Shared Sub _nextofkinstreet2_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns nextofkinstreet2 as stored.
            ''' </summary>
            Private Shared Function _nextofkinstreet2_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.nextofkinstreet2
            End Function

            Private Shared Sub _nextofkinstreet2_SetImplementationValue(d As Patient.DetailsClass, v As String)
                ' nextofkinstreet2 may be null or empty while nextofkinstreet1 is set.
                d.ImplementationEntity.nextofkinstreet2 = v
            End Sub

            ''' <summary>
            ''' A change to nextofkinstreet2 has no side effects.
            ''' </summary>
            Private Shared Sub _nextofkinstreet2_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the nextofkinsuburb storage field and sf to c.
            ''' </summary>
            Private Shared Sub _nextofkinsuburb_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._nextofkinsuburb, sf)
            End Sub

            ''' <summary>
            ''' The constant False means nextofkinsuburb is always editable.
            ''' </summary>
            Private Shared Function _nextofkinsuburb_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done on nextofkinsuburb.
            ''' </summary>
            Private Shared Sub _nextofkinsuburb_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns nextofkinsuburb as stored.
            ''' </summary>
            Private Shared Function _nextofkinsuburb_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.nextofkinsuburb
            End Function

            Private Shared Sub _nextofkinsuburb_SetImplementationValue(d As Patient.DetailsClass, v As String)
                ' nextofkinsuburb is not checked against nextofkinpostcode.
                d.ImplementationEntity.nextofkinsuburb = v
            End Sub

            ''' <summary>
            ''' A change to nextofkinsuburb has no side effects.
            ''' </summary>
            Private Shared Sub _nextofkinsuburb_OnValueChanged(e As Patient)
            End Sub

            Private Shared Sub _nextofkinpostcode_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Nullable(Of Short)).Data), d As Patient.DetailsClass, sf As Object)
                ' This passes the _nextofkinpostcode storage field and sf to the callback.
                c.Invoke(d, d._nextofkinpostcode, sf)
            End Sub

            Private Shared Function _nextofkinpostcode_ComputeIsReadOnly(e As Patient) As Boolean
                ' This is always False, so the postcode stays editable even when other
                ' next-of-kin fields are empty.
                Return False
            End Function

            ''' <summary>
            ''' No validation is done, so zero, negative numbers and Nothing all pass.
            ''' </summary>
            Private Shared Sub _nextofkinpostcode_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns the numeric postcode, or Nothing, so a caller that displays it must pad
            ''' it back to a fixed width if leading zeros matter.
            ''' </summary>
            Private Shared Function _nextofkinpostcode_GetImplementationValue(d As Patient.DetailsClass) As Nullable(Of Short)
                Return d.ImplementationEntity.nextofkinpostcode
            End Function

            Private Shared Sub _nextofkinpostcode_SetImplementationValue(d As Patient.DetailsClass, v As Nullable(Of Short))
                ' The value is held as a Short, so leading zeros are not kept: an entered 0800
                ' is stored and read back as 800. Anything outside -32768 to 32767 cannot be
                ' held.
                d.ImplementationEntity.nextofkinpostcode = v
            End Sub

            ''' <summary>
            ''' A change to the postcode has no side effects, and nextofkinsuburb is not looked up
            ''' or changed.
            ''' </summary>
            Private Shared Sub _nextofkinpostcode_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the nextofkinphone storage field and sf to c.
            ''' </summary>
            Private Shared Sub _nextofkinphone_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._nextofkinphone, sf)
            End Sub

            ''' <summary>
            ''' The constant False means nextofkinphone is always editable.
            ''' </summary>
            Private Shared Function _nextofkinphone_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done, so a number in any format, or Nothing, passes.
            ''' </summary>
            Private Shared Sub _nextofkinphone_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns the phone string exactly as stored.
            ''' </summary>
            Private Shared Function _nextofkinphone_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.nextofkinphone
            End Function

            Private Shared Sub _nextofkinphone_SetImplementationValue(d As Patient.DetailsClass, v As String)
                ' The phone number is a String, so leading zeros, spaces and a plus sign are
                ' kept as entered, unlike the numeric postcode. No format is imposed here.
                d.ImplementationEntity.nextofkinphone = v
            End Sub

            ''' <summary>
            ''' A change to nextofkinphone has no side effects.
            ''' </summary>
            Private Shared Sub _nextofkinphone_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the employer storage field and sf to c.
            ''' </summary>
            Private Shared Sub _employer_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._employer, sf)
            End Sub

            ''' <summary>
            ''' The constant False means employer is always editable.
            ''' </summary>
            Private Shared Function _employer_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done on employer.
            ''' </summary>
            Private Shared Sub _employer_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns employer as stored, or Nothing.
            ''' </summary>
            Private Shared Function _employer_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.employer
            End Function

            ''' <summary>
            ''' v is stored verbatim, and the employer address and contact fields are not affected.
            ''' </summary>
            Private Shared Sub _employer_SetImplementationValue(d As Patient.DetailsClass, v As String)
                d.ImplementationEntity.employer = v
            End Sub

            ''' <summary>
            ''' A change to employer has no side effects.
            ''' </summary>
            Private Shared Sub _employer_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the employerstreet1 storage field and sf to c.
            ''' </summary>
            Private Shared Sub _employerstreet1_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._employerstreet1, sf)
            End Sub

            ''' <summary>
            ''' The constant False means employerstreet1 is always editable.
            ''' </summary>
            Private Shared Function _employerstreet1_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done on employerstreet1.
            ''' </summary>
            Private Shared Sub _employerstreet1_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns employerstreet1 as stored.
            ''' </summary>
            Private Shared Function _employerstreet1_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.employerstreet1
            End Function

            ''' <summary>
            ''' The two employer street lines are independent strings, so nothing moves text between
            ''' them.
            ''' </summary>
            Private Shared Sub _employerstreet1_SetImplementationValue(d As Patient.DetailsClass, v As String)
                d.ImplementationEntity.employerstreet1 = v
            End Sub

            ''' <summary>
            ''' A change to employerstreet1 has no side effects.
            ''' </summary>
            Private Shared Sub _employerstreet1_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the employerstreet2 storage field and sf to c.
            ''' </summary>
            Private Shared Sub _employerstreet2_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._employerstreet2, sf)
            End Sub

            ''' <summary>
            ''' The constant False means employerstreet2 is always editable.
            ''' </summary>
            Private Shared Function _employerstreet2_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done on employerstreet2.
            ''' </summary>
            Private Shared Sub _employerstreet2_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns employerstreet2 as stored.
            ''' </summary>
            Private Shared Function _employerstreet2_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.employerstreet2
            End Function

            ''' <summary>
            ''' v is stored as given, and may be Nothing while employerstreet1 is set.
            ''' </summary>
            Private Shared Sub _employerstreet2_SetImplementationValue(d As Patient.DetailsClass, v As String)
                d.ImplementationEntity.employerstreet2 = v
            End Sub

            ''' <summary>
            ''' A change to employerstreet2 has no side effects.
            ''' </summary>
            Private Shared Sub _employerstreet2_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the employersuburb storage field and sf to c.
            ''' </summary>
            Private Shared Sub _employersuburb_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._employersuburb, sf)
            End Sub

            ''' <summary>
            ''' The constant False means employersuburb is always editable.
            ''' </summary>
            Private Shared Function _employersuburb_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done, and the suburb is not compared with employerpostcode.
            ''' </summary>
            Private Shared Sub _employersuburb_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns employersuburb as stored.
            ''' </summary>
            Private Shared Function _employersuburb_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.employersuburb
            End Function

            ''' <summary>
            ''' v is stored as given.
            ''' </summary>
            Private Shared Sub _employersuburb_SetImplementationValue(d As Patient.DetailsClass, v As String)
                d.ImplementationEntity.employersuburb = v
            End Sub

            ''' <summary>
            ''' A change to employersuburb has no side effects.
            ''' </summary>
            Private Shared Sub _employersuburb_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the employerpostcode storage field, typed Nullable(Of Short), to c.
            ''' </summary>
            Private Shared Sub _employerpostcode_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Nullable(Of Short)).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._employerpostcode, sf)
            End Sub

            ''' <summary>
            ''' The constant False means employerpostcode is always editable.
            ''' </summary>
            Private Shared Function _employerpostcode_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done, so zero, negative values and Nothing all pass.
            ''' </summary>
            Private Shared Sub _employerpostcode_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns the numeric postcode or Nothing, and any leading zeros are already
            ''' gone.
            ''' </summary>
            Private Shared Function _employerpostcode_GetImplementationValue(d As Patient.DetailsClass) As Nullable(Of Short)
                Return d.ImplementationEntity.employerpostcode
            End Function

            ''' <summary>
            ''' The Short storage is the same as for nextofkinpostcode, so a postcode beginning with
            ''' zero loses that digit here too.
            ''' </summary>
            Private Shared Sub _employerpostcode_SetImplementationValue(d As Patient.DetailsClass, v As Nullable(Of Short))
                d.ImplementationEntity.employerpostcode = v
            End Sub

            ''' <summary>
            ''' A change to employerpostcode has no side effects.
            ''' </summary>
            Private Shared Sub _employerpostcode_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the employerphone storage field and sf to c.
            ''' </summary>
            Private Shared Sub _employerphone_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._employerphone, sf)
            End Sub

            ''' <summary>
            ''' The constant False means employerphone is always editable.
            ''' </summary>
            Private Shared Function _employerphone_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done, so the phone format is not checked.
            ''' </summary>
            Private Shared Sub _employerphone_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns employerphone as stored.
            ''' </summary>
            Private Shared Function _employerphone_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.employerphone
            End Function

            ''' <summary>
            ''' The phone number is stored as a String, so spacing and leading zeros are kept.
            ''' </summary>
            Private Shared Sub _employerphone_SetImplementationValue(d As Patient.DetailsClass, v As String)
                d.ImplementationEntity.employerphone = v
            End Sub

            ''' <summary>
            ''' A change to employerphone has no side effects.
            ''' </summary>
            Private Shared Sub _employerphone_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the employercontact storage field and sf to c.
            ''' </summary>
            Private Shared Sub _employercontact_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._employercontact, sf)
            End Sub

            ''' <summary>
            ''' The constant False means employercontact is always editable.
            ''' </summary>
            Private Shared Function _employercontact_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done on employercontact.
            ''' </summary>
            Private Shared Sub _employercontact_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns employercontact as stored.
            ''' </summary>
            Private Shared Function _employercontact_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.employercontact
            End Function

            ''' <summary>
            ''' v is stored verbatim.
            ''' </summary>
            Private Shared Sub _employercontact_SetImplementationValue(d As Patient.DetailsClass, v As String)
                d.ImplementationEntity.employercontact = v
            End Sub

            ''' <summary>
            ''' A change to employercontact has no side effects.
            ''' </summary>
            Private Shared Sub _employercontact_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' The storage type here is Byte(), the only array-typed property in this class, so the
            ''' type argument must stay Byte() to match IImplementation.photo.
            ''' </summary>
            Private Shared Sub _photo_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Byte()).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._photo, sf)
            End Sub

            ''' <summary>
            ''' The constant False means the photo can be replaced or cleared at any time.
            ''' </summary>
            Private Shared Function _photo_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No size or content check is made on the bytes, so an empty array passes as well as
            ''' Nothing.
            ''' </summary>
            Private Shared Sub _photo_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns the stored byte array, or Nothing when no photo is held.
            ''' </summary>
            Private Shared Function _photo_GetImplementationValue(d As Patient.DetailsClass) As Byte()
                Return d.ImplementationEntity.photo
            End Function

            ''' <summary>
            ''' v is stored as given, and no size limit is applied here.
            ''' </summary>
            Private Shared Sub _photo_SetImplementationValue(d As Patient.DetailsClass, v As Byte())
                d.ImplementationEntity.photo = v
            End Sub

            ''' <summary>
            ''' A change to photo has no side effects.
            ''' </summary>
            Private Shared Sub _photo_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the firstvisit storage field, typed Nullable(Of DateTime), to c.
            ''' </summary>
            Private Shared Sub _firstvisit_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Nullable(Of DateTime)).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._firstvisit, sf)
            End Sub

            ''' <summary>
            ''' The constant False means firstvisit stays editable after it is first set.
            ''' </summary>
            Private Shared Function _firstvisit_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done, so a firstvisit later than today or earlier than dob passes.
            ''' </summary>
            Private Shared Sub _firstvisit_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns firstvisit as stored, without the TruncateDate step that the setter
            ''' applies.
            ''' </summary>
            Private Shared Function _firstvisit_GetImplementationValue(d As Patient.DetailsClass) As Nullable(Of DateTime)
                Return d.ImplementationEntity.firstvisit
            End Function

            ''' <summary>
            ''' This uses the same TruncateDate step as dvaexp and hccpensexp, so a value read back
            ''' may differ from the one written.
            ''' </summary>
            Private Shared Sub _firstvisit_SetImplementationValue(d As Patient.DetailsClass, v As Nullable(Of DateTime))
                d.ImplementationEntity.firstvisit = BusinessDetails(Of Patient, Patient.DetailsClass).TruncateDate(v)
            End Sub

            ''' <summary>
            ''' A change to firstvisit has no side effects.
            ''' </summary>
            Private Shared Sub _firstvisit_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the createdate storage field and sf to c.
            ''' </summary>
            Private Shared Sub _createdate_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Nullable(Of DateTime)).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._createdate, sf)
            End Sub

            ''' <summary>
            ''' The result is not read-only, so nothing in this class stops createdate from being
            ''' changed after the record is created.
            ''' </summary>
            Private Shared Function _createdate_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done, and createdate is not compared with lastmodifieddate.
            ''' </summary>
            Private Shared Sub _createdate_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns createdate as stored, or Nothing.
            ''' </summary>
            Private Shared Function _createdate_GetImplementationValue(d As Patient.DetailsClass) As Nullable(Of DateTime)
                Return d.ImplementationEntity.createdate
            End Function

            ''' <summary>
            ''' The value goes through TruncateDate like the other date setters. Nothing in this
            ''' class fills createdate automatically, so the value is whatever a caller writes.
            ''' </summary>
            Private Shared Sub _createdate_SetImplementationValue(d As Patient.DetailsClass, v As Nullable(Of DateTime))
                d.ImplementationEntity.createdate = BusinessDetails(Of Patient, Patient.DetailsClass).TruncateDate(v)
            End Sub

            ''' <summary>
            ''' A change to createdate has no side effects.
            ''' </summary>
            Private Shared Sub _createdate_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the createdby storage field and sf to c.
            ''' </summary>
            Private Shared Sub _createdby_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._createdby, sf)
            End Sub

            ''' <summary>
            ''' The constant False means createdby is always editable.
            ''' </summary>
            Private Shared Function _createdby_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done on createdby.
            ''' </summary>
            Private Shared Sub _createdby_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns createdby as stored.
            ''' </summary>
            Private Shared Function _createdby_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.createdby
            End Function

            ''' <summary>
            ''' v is stored as given, and nothing in this class sets createdby on its own.
            ''' </summary>
            Private Shared Sub _createdby_SetImplementationValue(d As Patient.DetailsClass, v As String)
                d.ImplementationEntity.createdby = v
            End Sub

            ''' <summary>
            ''' A change to createdby has no side effects.
            ''' </summary>
            Private Shared Sub _createdby_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the lastmodifieddate storage field and sf to c.
            ''' </summary>
            Private Shared Sub _lastmodifieddate_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Nullable(Of DateTime)).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._lastmodifieddate, sf)
            End Sub

            ''' <summary>
            ''' lastmodifieddate is writable like any other field. Every OnValueChanged hook in this
            ''' class is empty, so editing another property never updates it here.
            ''' </summary>
            Private Shared Function _lastmodifieddate_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done on lastmodifieddate.
            ''' </summary>
            Private Shared Sub _lastmodifieddate_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns lastmodifieddate as stored.
            ''' </summary>
            Private Shared Function _lastmodifieddate_GetImplementationValue(d As Patient.DetailsClass) As Nullable(Of DateTime)
                Return d.ImplementationEntity.lastmodifieddate
            End Function

            ''' <summary>
            ''' The value goes through TruncateDate, the same as createdate, so the two are stored
            ''' at one precision.
            ''' </summary>
            Private Shared Sub _lastmodifieddate_SetImplementationValue(d As Patient.DetailsClass, v As Nullable(Of DateTime))
                d.ImplementationEntity.lastmodifieddate = BusinessDetails(Of Patient, Patient.DetailsClass).TruncateDate(v)
            End Sub

            ''' <summary>
            ''' A change to lastmodifieddate has no side effects.
            ''' </summary>
            Private Shared Sub _lastmodifieddate_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the lastmodifiedby storage field and sf to c.
            ''' </summary>
            Private Shared Sub _lastmodifiedby_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._lastmodifiedby, sf)
            End Sub

            ''' <summary>
            ''' The constant False means lastmodifiedby is always editable.
            ''' </summary>
            Private Shared Function _lastmodifiedby_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done on lastmodifiedby.
            ''' </summary>
            Private Shared Sub _lastmodifiedby_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' This returns lastmodifiedby as stored.
            ''' </summary>
            Private Shared Function _lastmodifiedby_GetImplementationValue(d As Patient.DetailsClass) As String
                Return d.ImplementationEntity.lastmodifiedby
            End Function

            ''' <summary>
            ''' v is stored as given, and nothing here keeps it in step with lastmodifieddate.
            ''' </summary>
            Private Shared Sub _lastmodifiedby_SetImplementationValue(d As Patient.DetailsClass, v As String)
                d.ImplementationEntity.lastmodifiedby = v
            End Sub

            ''' <summary>
            ''' A change to lastmodifiedby has no side effects.
            ''' </summary>
            Private Shared Sub _lastmodifiedby_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' This forwards the isActive storage field, typed Nullable(Of Boolean), to c.
            ''' </summary>
            Private Shared Sub _isActive_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityStorageProperty(Of Patient, Patient.DetailsClass, Nullable(Of Boolean)).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._isActive, sf)
            End Sub

            ''' <summary>
            ''' The constant False means isActive can be toggled at any time.
            ''' </summary>
            Private Shared Function _isActive_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done, so True, False and Nothing all pass.
            ''' </summary>
            Private Shared Sub _isActive_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' The result has three states: True, False or Nothing. In a VB If condition a Nothing
            ''' value takes the False branch, so code that must tell "unset" from "inactive" has to
            ''' test HasValue.
            ''' </summary>
            Private Shared Function _isActive_GetImplementationValue(d As Patient.DetailsClass) As Nullable(Of Boolean)
                Return d.ImplementationEntity.isActive
            End Function

            ''' <summary>
            ''' Nothing is stored as given and is not turned into False.
            ''' </summary>
            Private Shared Sub _isActive_SetImplementationValue(d As Patient.DetailsClass, v As Nullable(Of Boolean))
                d.ImplementationEntity.isActive = v
            End Sub

            ''' <summary>
            ''' A change to isActive has no side effects.
            ''' </summary>
            Private Shared Sub _isActive_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' SummaryName is a computed property, so its Stub carries EntityComputedProperty data.
            ''' It has no setter, read-only check or change hook, and its value comes only from
            ''' _SummaryName_ComputeValue.
            ''' </summary>
            Private Shared Sub _SummaryName_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityComputedProperty(Of Patient, Patient.DetailsClass, String).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._SummaryName, sf)
            End Sub

            ''' <summary>
            ''' The computed name is not validated.
            ''' </summary>
            Private Shared Sub _SummaryName_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' result starts as Nothing and is handed to e.SummaryName_Compute. If that method
            ''' leaves it unassigned, the property value is Nothing. For the method's assignment to
            ''' reach the Return, its parameter must be ByRef.
            ''' </summary>
            Private Shared Function _SummaryName_ComputeValue(e As Patient) As String
                Dim result As String = Nothing
                e.SummaryName_Compute(result)
                Return result
            End Function

            ''' <summary>
            ''' Age is a computed Integer, so its Stub uses EntityComputedProperty data, and it has
            ''' no storage field, setter or read-only check.
            ''' </summary>
            Private Shared Sub _Age_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityComputedProperty(Of Patient, Patient.DetailsClass, Integer).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._Age, sf)
            End Sub

            ''' <summary>
            ''' The computed age is not validated, so a negative result would pass.
            ''' </summary>
            Private Shared Sub _Age_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' result starts at 0, and the value is whatever Age_Compute leaves there. Because the
            ''' type is Integer, not Nullable, Age cannot report "unknown": an unset result is
            ''' returned as 0, which cannot be told apart from a real age of zero.
            ''' </summary>
            Private Shared Function _Age_ComputeValue(e As Patient) As Integer
                Dim result As Integer = 0
                e.Age_Compute(result)
                Return result
            End Function

            ''' <summary>
            ''' Allergies is a collection navigation property, so the Stub carries
            ''' EntityCollectionProperty data typed to Allergy rather than storage data.
            ''' </summary>
            Private Shared Sub _Allergies_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityCollectionProperty(Of Patient, Patient.DetailsClass, Allergy).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._Allergies, sf)
            End Sub

            ''' <summary>
            ''' This returns typed Allergy entities through d.GetReferencedEntities, with the
            ''' Allergies member in scope identifying the property. _Allergies_GetEntityCollection,
            ''' by contrast, returns the untyped implementation collection.
            ''' </summary>
            Private Shared Function _Allergies_GetReferencedEntities(d As Patient.DetailsClass) As Global.System.Collections.Generic.IEnumerable(Of Allergy)
                Return d.GetReferencedEntities(Of Allergy, Allergy.DetailsClass)(Allergies)
            End Function

            ''' <summary>
            ''' The result is a non-generic IEnumerable of implementation objects, as
            ''' IImplementation.Allergies declares, so a caller must cast each item itself.
            ''' </summary>
            Private Shared Function _Allergies_GetEntityCollection(d As Patient.DetailsClass) As Global.System.Collections.IEnumerable
                Return d.ImplementationEntity.Allergies
            End Function

            ''' <summary>
            ''' Patient_More is a single-entity reference, so its Stub uses EntityReferenceProperty
            ''' data, unlike the storage and collection Stubs above.
            ''' </summary>
            Private Shared Sub _Patient_More_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityReferenceProperty(Of Patient, Patient.DetailsClass, Global.LightSwitchApplication.Patient_More).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._Patient_More, sf)
            End Sub

            ''' <summary>
            ''' The constant False means the linked Patient_More can be replaced at any time.
            ''' </summary>
            Private Shared Function _Patient_More_ComputeIsReadOnly(e As Patient) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' No validation is done, so a Patient without a linked Patient_More passes.
            ''' </summary>
            Private Shared Sub _Patient_More_Validate(e As Patient, r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Returns the raw implementation object, not a Patient_More.
            ''' </summary>
            Private Shared Function _Patient_More_GetCoreImplementationValue(d As Patient.DetailsClass) As Global.Microsoft.LightSwitch.Internal.IEntityImplementation
                ' This reads the implementation-level reference directly and does not consult the
                ' d._Patient_More data that _Patient_More_GetImplementationValue passes to its
                ' helper.
                Return d.ImplementationEntity.Patient_More
            End Function

            ''' <summary>
            ''' This returns the typed Patient_More entity by passing the Patient_More member and
            ''' the d._Patient_More data to d.GetImplementationValue. It is the entity view of the
            ''' link that the core accessor above returns raw.
            ''' </summary>
            Private Shared Function _Patient_More_GetImplementationValue(d As Patient.DetailsClass) As Global.LightSwitchApplication.Patient_More
                Return d.GetImplementationValue(Of Global.LightSwitchApplication.Patient_More, Global.LightSwitchApplication.Patient_More.DetailsClass)(Patient_More, d._Patient_More)
            End Function

            ''' <summary>
            ''' The write goes through d.SetImplementationValue, not a direct assignment, because v
            ''' is a Patient_More entity while IImplementation.Patient_More holds an
            ''' IEntityImplementation.
            ''' </summary>
            Private Shared Sub _Patient_More_SetImplementationValue(d As Patient.DetailsClass, v As Global.LightSwitchApplication.Patient_More)
                ' The lambda assigns only i.Patient_More, writing the value ev that the helper
                ' supplies. d._Patient_More and v are passed alongside it, so the helper has both
                ' the property data and the new entity.
                d.SetImplementationValue(Of Global.LightSwitchApplication.Patient_More, Global.LightSwitchApplication.Patient_More.DetailsClass)(Patient_More, d._Patient_More,
                    New Action(Of Patient.DetailsClass.IImplementation, Global.Microsoft.LightSwitch.Internal.IEntityImplementation)(Sub(i, ev) i.Patient_More = ev),
                    v)
            End Sub

            ''' <summary>
            ''' This asks d to refresh the navigation property, passing the same Patient_More member
            ''' and d._Patient_More data as the getter and setter, so all three act on one property
            ''' entry.
            ''' </summary>
            Private Shared Sub _Patient_More_Refresh(d As Patient.DetailsClass)
                d.RefreshNavigationProperty(Of Global.LightSwitchApplication.Patient_More)(Patient_More, d._Patient_More)
            End Sub

            ''' <summary>
            ''' Replacing the Patient_More link has no side effects here.
            ''' </summary>
            Private Shared Sub _Patient_More_OnValueChanged(e As Patient)
            End Sub

            ''' <summary>
            ''' Medications is a second collection navigation property, with the same shape as
            ''' Allergies but typed to Medication.
            ''' </summary>
            Private Shared Sub _Medications_Stub(c As DetailsCallback(Of Patient.DetailsClass, EntityCollectionProperty(Of Patient, Patient.DetailsClass, Medication).Data), d As Patient.DetailsClass, sf As Object)
                c.Invoke(d, d._Medications, sf)
            End Sub

            ''' <summary>
            ''' This returns typed Medication entities through d.GetReferencedEntities, with the
            ''' Medications member in scope naming the property. The untyped view comes from
            ''' _Medications_GetEntityCollection.
            ''' </summary>
            Private Shared Function _Medications_GetReferencedEntities(d As Patient.DetailsClass) As Global.System.Collections.Generic.IEnumerable(Of Medication)
                Return d.GetReferencedEntities(Of Medication, Medication.DetailsClass)(Medications)
            End Function

            ''' <summary>
            ''' This returns the raw implementation collection as a non-generic IEnumerable, and its
            ''' items are not Medication entities until wrapped.
            ''' </summary>
            Private Shared Function _Medications_GetEntityCollection(d As Patient.DetailsClass) As Global.System.Collections.IEnumerable
                Return d.ImplementationEntity.Medications
            End Function

        End Class

        ''' <summary>
        ''' Contract for the object that holds the actual values. Allergies and Medications are the
        ''' implementation objects of the linked Allergy and Medication records.
        ''' </summary>
        Public Interface IImplementation
            Inherits Global.Microsoft.LightSwitch.Internal.IEntityImplementation

            ''' <summary>
            ''' patientno is a plain Integer, unlike every other numeric property in this interface,
            ''' so it can never be Nothing.
            ''' </summary>
            Property patientno() As Integer
            ''' <summary>
            ''' surname, givennames, firstname, middlename, salutation and prefname are independent
            ''' String properties, and the interface sets no rule that one is derived from another.
            ''' </summary>
            Property surname() As String
            Property givennames() As String
            Property firstname() As String
            Property middlename() As String
            Property salutation() As String
            Property prefname() As String
            Property street1() As String
            Property street2() As String
            Property suburb() As String
            ''' <summary>
            ''' postcode and mailingpostcode are Nullable(Of Short), like the next-of-kin and
            ''' employer postcodes, so leading zeros are not kept and values above 32767 cannot be
            ''' held.
            ''' </summary>
            Property postcode() As Nullable(Of Short)
            ''' <summary>
            ''' The mailing name and address are a separate set from the street address, so writing
            ''' one set leaves the other unchanged.
            ''' </summary>
            Property mailingname() As String
            Property mailingstreet1() As String
            Property mailingstreet2() As String
            Property mailingsuburb() As String
            Property mailingpostcode() As Nullable(Of Short)
            ''' <summary>
            ''' The four phone properties and email are Strings, so spacing, leading zeros and a
            ''' plus sign are kept as entered.
            ''' </summary>
            Property phoneh() As String
            Property phonew() As String
            Property phonem() As String
            Property phonef() As String
            Property email() As String
            Property sex() As String
            ''' <summary>
            ''' dob and death are Nullable(Of DateTime), so either can be absent, and a caller must
            ''' test HasValue before doing date arithmetic.
            ''' </summary>
            Property dob() As Nullable(Of DateTime)
            Property death() As Nullable(Of DateTime)
            ''' <summary>
            ''' medicareno is a String while subnum is a Nullable(Of Short), so the two are stored
            ''' under different rules for leading zeros.
            ''' </summary>
            Property medicareno() As String
            Property medicareexp() As Nullable(Of DateTime)
            Property subnum() As Nullable(Of Short)
            Property dvano() As String
            ''' <summary>
            ''' dvaexp, hccpensexp, firstvisit, createdate and lastmodifieddate are the dates whose
            ''' setters in this class pass through TruncateDate.
            ''' </summary>
            Property dvaexp() As Nullable(Of DateTime)
            Property dvacat() As String
            Property hccpensno() As String
            Property hccpensexp() As Nullable(Of DateTime)
            Property ethnicityno() As Nullable(Of Integer)
            Property occupation() As String
            Property usualdoctoruserno() As Nullable(Of Integer)
            Property doctorid() As Nullable(Of Integer)
            Property doctorno() As Nullable(Of Integer)
            Property healthfundno() As Nullable(Of Integer)
            Property fundmember() As String
            Property fundupi() As String
            Property maritalstatus() As String
            Property labourforcestatus() As Nullable(Of Short)
            Property privacycontact() As Nullable(Of Short)
            Property privacynotes() As String
            Property notes() As String
            Property notes2() As String
            Property notes3() As String
            Property notes4() As String
            Property notes5() As String
            Property nextofkinrelationshipno() As Nullable(Of Integer)
            Property nextofkin() As String
            Property nextofkinstreet1() As String
            Property nextofkinstreet2() As String
            Property nextofkinsuburb() As String
            Property nextofkinpostcode() As Nullable(Of Short)
            Property nextofkinphone() As String
            Property employer() As String
            Property employerstreet1() As String
            Property employerstreet2() As String
            Property employersuburb() As String
            Property employerpostcode() As Nullable(Of Short)
            Property employerphone() As String
            Property employercontact() As String
            ''' <summary>
            ''' photo is the only array-typed property, and Nothing means no photo is stored.
            ''' </summary>
            Property photo() As Byte()
            Property firstvisit() As Nullable(Of DateTime)
            Property createdate() As Nullable(Of DateTime)
            Property createdby() As String
            Property lastmodifieddate() As Nullable(Of DateTime)
            Property lastmodifiedby() As String
            ''' <summary>
            ''' isActive is Nullable(Of Boolean), so it has three states, not two.
            ''' </summary>
            Property isActive() As Nullable(Of Boolean)
            ''' <summary>
            ''' This property is ReadOnly, so the collection object itself cannot be replaced
            ''' through this interface, only enumerated.
            ''' </summary>
            ReadOnly Property Allergies() As Global.System.Collections.IEnumerable
            ''' <summary>
            ''' Unlike the two collections, this property is read-write, because it holds one linked
            ''' implementation object that _Patient_More_SetImplementationValue replaces through its
            ''' lambda.
            ''' </summary>
            Property Patient_More() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation
            ''' <summary>
            ''' This is ReadOnly like Allergies, and it is enumerated by
            ''' _Medications_GetEntityCollection.
            ''' </summary>
            ReadOnly Property Medications() As Global.System.Collections.IEnumerable
        End Interface
    End Class
End Class
