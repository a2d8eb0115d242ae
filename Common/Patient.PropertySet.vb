' Hands out typed descriptor objects for every stored field, computed value and relationship of a
' Patient, each found by key in the base property set. Each accessor calls the base
' EntityPropertySet's GetItem with its own PropertySetProperties key. It then narrows the result
' with TryCast to the property kind and value type it declares. Storage properties stand for the
' record's own columns, computed properties for derived values, and collection and reference
' properties lead to related Allergy, Medication and Patient_More entities. The accessors shown
' keep no fields and read the base set on every call, so they can be called in any order and any
' number of times.
Partial Public NotInheritable Class Patient
    Inherits Global.Microsoft.LightSwitch.Framework.Base.EntityObject(Of Patient, Patient.DetailsClass)

    Partial Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass, Patient.DetailsClass.IImplementation, Patient.DetailsClass.PropertySet, Global.Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Patient, Patient.DetailsClass), Global.Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Patient, Patient.DetailsClass))

        Partial Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Base.EntityPropertySet(Of Patient, Patient.DetailsClass)

            ''' <summary>
            ''' phoneh opens a run of four phone fields (phoneh, phonew, phonem, phonef) that share
            ''' one shape: a String storage property. The accessor returns the property object, not
            ''' the phone text, and applies no format rule.
            ''' </summary>
            Public ReadOnly Property phoneh() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    ' GetItem looks up the entry registered under this key, and TryCast yields
                    ' Nothing rather than throwing when that entry is not an EntityStorageProperty
                    ' of String. A caller that uses the result without checking would then hit a
                    ' NullReferenceException at the point of use.
                    Return TryCast(MyBase.GetItem(PropertySetProperties.phoneh), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' Apart from its key, this is the same as phoneh. Because both are String storage
            ''' properties, pointing this accessor at the phoneh key would still compile and cast
            ''' without error.
            ''' </summary>
            Public ReadOnly Property phonew() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.phonew), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' A third phone variant with the same String type; nothing here links the four phone
            ''' fields or requires any of them to be filled.
            ''' </summary>
            Public ReadOnly Property phonem() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.phonem), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' This is the last of the four phone fields; what each letter suffix stands for is not
            ''' settled by this code.
            ''' </summary>
            Public ReadOnly Property phonef() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.phonef), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' The email address is held as a plain String storage property; this accessor does not
            ''' check its shape, and no mail-specific type is involved.
            ''' </summary>
            Public ReadOnly Property email() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.email), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' sex is typed as String rather than an enumeration, so the set of allowed codes is
            ''' not fixed by this accessor or its value type.
            ''' </summary>
            Public ReadOnly Property sex() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.sex), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' dob carries Nullable(Of DateTime), so an unknown birth date is a Nothing value
            ''' rather than DateTime.MinValue. The generic argument must match the registered entry
            ''' exactly: casting this entry to EntityStorageProperty(Of Patient, DetailsClass,
            ''' DateTime) would give Nothing, because generic types with different arguments are
            ''' unrelated.
            ''' </summary>
            Public ReadOnly Property dob() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of System.DateTime))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.dob), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of System.DateTime)))
                End Get
            End Property
            ''' <summary>
            ''' death has the same nullable DateTime shape as dob. A Nothing value here is distinct
            ''' from every real date, so code reading it must handle that state on its own.
            ''' </summary>
            Public ReadOnly Property death() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of System.DateTime))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.death), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of System.DateTime)))
                End Get
            End Property
            ''' <summary>
            ''' medicareno is a String even though the name suggests a number, so leading zeros and
            ''' embedded spaces survive as typed.
            ''' </summary>
            Public ReadOnly Property medicareno() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.medicareno), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' medicareexp is a separate nullable date entry. Nothing in this accessor ties it to
            ''' medicareno, so either can be set without the other.
            ''' </summary>
            Public ReadOnly Property medicareexp() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of System.DateTime))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.medicareexp), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of System.DateTime)))
                End Get
            End Property
            ''' <summary>
            ''' subnum uses Nullable(Of Short), which holds whole numbers from -32768 to 32767 or
            ''' Nothing; a wider type in the cast would make TryCast return Nothing.
            ''' </summary>
            Public ReadOnly Property subnum() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Short))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.subnum), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Short)))
                End Get
            End Property
            ''' <summary>
            ''' dvano, dvaexp and dvacat form a group of number, expiry date and category. Each is a
            ''' separate entry under its own key, with no link between them in this class.
            ''' </summary>
            Public ReadOnly Property dvano() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.dvano), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' This expiry uses the same nullable DateTime type as medicareexp and hccpensexp, so
            ''' one shared date-handling routine can take any of the three property objects.
            ''' </summary>
            Public ReadOnly Property dvaexp() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of System.DateTime))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.dvaexp), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of System.DateTime)))
                End Get
            End Property
            ''' <summary>
            ''' dvacat is a free String, not a numeric code; compare the numeric ethnicityno below.
            ''' </summary>
            Public ReadOnly Property dvacat() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.dvacat), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' hccpensno and hccpensexp follow the same number-plus-expiry pairing as
            ''' medicareno/medicareexp and dvano/dvaexp.
            ''' </summary>
            Public ReadOnly Property hccpensno() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.hccpensno), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' Like the other expiry fields, this may be Nothing; neither this accessor nor its
            ''' type orders it against any other date.
            ''' </summary>
            Public ReadOnly Property hccpensexp() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of System.DateTime))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.hccpensexp), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of System.DateTime)))
                End Get
            End Property
            ''' <summary>
            ''' ethnicityno is a plain Nullable(Of Integer) storage property, not a reference
            ''' property, so no related entity object can be reached through it here, unlike
            ''' Patient_More.
            ''' </summary>
            Public ReadOnly Property ethnicityno() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Integer))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.ethnicityno), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Integer)))
                End Get
            End Property
            ''' <summary>
            ''' occupation is free text, held as a String storage property.
            ''' </summary>
            Public ReadOnly Property occupation() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.occupation), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' usualdoctoruserno, doctorid and doctorno all share the same Nullable(Of Integer)
            ''' type. The compiler therefore cannot catch a key exchanged among these three
            ''' accessors, and a swap would return the wrong field silently.
            ''' </summary>
            Public ReadOnly Property usualdoctoruserno() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Integer))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.usualdoctoruserno), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Integer)))
                End Get
            End Property
            ''' <summary>
            ''' This is the second of the three integer doctor fields; it is stored as a bare
            ''' number, not as a link to another entity.
            ''' </summary>
            Public ReadOnly Property doctorid() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Integer))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.doctorid), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Integer)))
                End Get
            End Property
            ''' <summary>
            ''' This is the third integer doctor field, with the same type as the two above it;
            ''' Nothing means no value is set.
            ''' </summary>
            Public ReadOnly Property doctorno() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Integer))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.doctorno), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Integer)))
                End Get
            End Property
            ''' <summary>
            ''' healthfundno is a nullable integer. fundmember and fundupi below are Strings that
            ''' sit next to it, though this class keeps no link between the three.
            ''' </summary>
            Public ReadOnly Property healthfundno() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Integer))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.healthfundno), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Integer)))
                End Get
            End Property
            ''' <summary>
            ''' fundmember is a String storage property, so any characters are kept as entered.
            ''' </summary>
            Public ReadOnly Property fundmember() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.fundmember), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' fundupi is another String field in the fund group; its accessor follows the same
            ''' TryCast pattern.
            ''' </summary>
            Public ReadOnly Property fundupi() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.fundupi), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' maritalstatus is text, while labourforcestatus below is a Short, so the two status
            ''' fields need different handling when read.
            ''' </summary>
            Public ReadOnly Property maritalstatus() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.maritalstatus), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' A Nullable(Of Short) field, so it holds a small whole-number code or Nothing.
            ''' </summary>
            Public ReadOnly Property labourforcestatus() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Short))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.labourforcestatus), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Short)))
                End Get
            End Property
            ''' <summary>
            ''' privacycontact is a Nullable(Of Short) number, and privacynotes below holds the
            ''' free-text side as a String.
            ''' </summary>
            Public ReadOnly Property privacycontact() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Short))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.privacycontact), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Short)))
                End Get
            End Property
            ''' <summary>
            ''' A String storage property; its length is not limited by this accessor.
            ''' </summary>
            Public ReadOnly Property privacynotes() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.privacynotes), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' notes through notes5 are five String fields of one type that differ only by key.
            ''' Pointing one accessor at another note's key still compiles, so each accessor must
            ''' stay paired with its own key.
            ''' </summary>
            Public ReadOnly Property notes() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.notes), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            Public ReadOnly Property notes2() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.notes2), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            Public ReadOnly Property notes3() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.notes3), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            Public ReadOnly Property notes4() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.notes4), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            Public ReadOnly Property notes5() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.notes5), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' nextofkinrelationshipno opens the next-of-kin group. It is a nullable integer, while
            ''' the name, street, suburb and phone fields that follow are Strings.
            ''' </summary>
            Public ReadOnly Property nextofkinrelationshipno() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Integer))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.nextofkinrelationshipno), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Integer)))
                End Get
            End Property
            ''' <summary>
            ''' nextofkin is a String field, free text kept on the patient record itself rather than
            ''' a reference to a separate entity.
            ''' </summary>
            Public ReadOnly Property nextofkin() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.nextofkin), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' street1 and street2 are two independent String entries; either may be set without
            ''' the other.
            ''' </summary>
            Public ReadOnly Property nextofkinstreet1() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.nextofkinstreet1), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            Public ReadOnly Property nextofkinstreet2() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.nextofkinstreet2), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' nextofkinsuburb is a String field, kept apart from the numeric postcode below.
            ''' </summary>
            Public ReadOnly Property nextofkinsuburb() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.nextofkinsuburb), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' The postcode is a Nullable(Of Short), so it must be a whole number between -32768
            ''' and 32767. A four-digit value such as 2000 fits, while a value with letters cannot
            ''' be stored here.
            ''' </summary>
            Public ReadOnly Property nextofkinpostcode() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Short))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.nextofkinpostcode), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Short)))
                End Get
            End Property
            ''' <summary>
            ''' This phone field sits in the next-of-kin group, separate from the patient's own four
            ''' phone fields, but has the same String shape.
            ''' </summary>
            Public ReadOnly Property nextofkinphone() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.nextofkinphone), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' The employer group mirrors the next-of-kin group: String name, two streets, suburb
            ''' and phone, plus a Short postcode. It also adds employercontact.
            ''' </summary>
            Public ReadOnly Property employer() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.employer), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' employerstreet1 is the first of the two employer street lines, a String field like
            ''' nextofkinstreet1.
            ''' </summary>
            Public ReadOnly Property employerstreet1() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.employerstreet1), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' employerstreet2 is a separate String entry; leaving it empty does not affect
            ''' employerstreet1.
            ''' </summary>
            Public ReadOnly Property employerstreet2() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.employerstreet2), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' employersuburb is a String field, matching nextofkinsuburb.
            ''' </summary>
            Public ReadOnly Property employersuburb() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.employersuburb), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' This postcode uses the same Nullable(Of Short) type and range as nextofkinpostcode.
            ''' </summary>
            Public ReadOnly Property employerpostcode() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Short))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.employerpostcode), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Short)))
                End Get
            End Property
            ''' <summary>
            ''' employerphone is a String field, matching nextofkinphone.
            ''' </summary>
            Public ReadOnly Property employerphone() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.employerphone), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' employercontact exists only in the employer group; the next-of-kin group has no
            ''' field like it.
            ''' </summary>
            Public ReadOnly Property employercontact() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.employercontact), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' photo holds a Byte() array. An array is already a reference type, so it needs no
            ''' Nullable wrapper, and an absent photo reads as Nothing.
            ''' </summary>
            Public ReadOnly Property photo() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, Byte())
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.photo), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, Byte()))
                End Get
            End Property
            ''' <summary>
            ''' firstvisit is a nullable date, so a patient without a recorded first visit has
            ''' Nothing here.
            ''' </summary>
            Public ReadOnly Property firstvisit() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of System.DateTime))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.firstvisit), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of System.DateTime)))
                End Get
            End Property
            ''' <summary>
            ''' createdate, createdby, lastmodifieddate and lastmodifiedby are two nullable dates
            ''' and two Strings. These accessors only expose them and never set their values.
            ''' </summary>
            Public ReadOnly Property createdate() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of System.DateTime))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.createdate), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of System.DateTime)))
                End Get
            End Property
            ''' <summary>
            ''' createdby is a String, not a user entity reference, so it carries whatever text was
            ''' stored.
            ''' </summary>
            Public ReadOnly Property createdby() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.createdby), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' lastmodifieddate is a nullable DateTime, and nothing here requires it to be later
            ''' than createdate.
            ''' </summary>
            Public ReadOnly Property lastmodifieddate() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of System.DateTime))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.lastmodifieddate), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of System.DateTime)))
                End Get
            End Property
            ''' <summary>
            ''' lastmodifiedby is a String that pairs with lastmodifieddate, in the same way
            ''' createdby pairs with createdate.
            ''' </summary>
            Public ReadOnly Property lastmodifiedby() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.lastmodifiedby), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' isActive is a Nullable(Of Boolean), so it has three states: True, False and Nothing.
            ''' Code that tests it must decide whether Nothing counts as active.
            ''' </summary>
            Public ReadOnly Property isActive() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Boolean))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.isActive), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Patient, DetailsClass, System.Nullable(Of Boolean)))
                End Get
            End Property
            ''' <summary>
            ''' SummaryName is an EntityComputedProperty rather than a storage property. Casting its
            ''' entry to EntityStorageProperty would give Nothing, so the cast kind must match how
            ''' the key was registered.
            ''' </summary>
            Public ReadOnly Property SummaryName() As Global.Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of Patient, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.SummaryName), Global.Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of Patient, DetailsClass, String))
                End Get
            End Property
            ''' <summary>
            ''' Age is a plain Integer, not Nullable. Unlike dob, it has no Nothing state, so a zero
            ''' result is an ordinary integer and is not a marker for a missing date.
            ''' </summary>
            Public ReadOnly Property Age() As Global.Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of Patient, DetailsClass, Integer)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Age), Global.Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of Patient, DetailsClass, Integer))
                End Get
            End Property
            ''' <summary>
            ''' Allergies is an EntityCollectionProperty of Allergy, so it stands for many related
            ''' Allergy entities rather than one stored value.
            ''' </summary>
            Public ReadOnly Property Allergies() As Global.Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Patient, DetailsClass, LightSwitchApplication.Allergy)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Allergies), Global.Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Patient, DetailsClass, LightSwitchApplication.Allergy))
                End Get
            End Property
            ''' <summary>
            ''' This is a reference property, so it points at one linked
            ''' record and is not a collection.
            ''' </summary>
            Public ReadOnly Property Patient_More() As Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Patient, DetailsClass, LightSwitchApplication.Patient_More)
                Get
                    ' The cast targets EntityReferenceProperty with Patient_More as the type
                    ' argument; a collection-typed cast on this key would return Nothing.
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Patient_More), Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Patient, DetailsClass, LightSwitchApplication.Patient_More))
                End Get
            End Property
            ''' <summary>
            ''' Medications is a collection of Medication entities, built the same way as Allergies.
            ''' It is a separate entry, so loading one does not load the other through this class.
            ''' </summary>
            Public ReadOnly Property Medications() As Global.Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Patient, DetailsClass, LightSwitchApplication.Medication)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Medications), Global.Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Patient, DetailsClass, LightSwitchApplication.Medication))
                End Get
            End Property

        End Class
    End Class
End Class
