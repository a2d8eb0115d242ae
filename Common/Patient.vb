<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
Partial Public NotInheritable Class Patient
    Inherits Global.Microsoft.LightSwitch.Framework.Base.EntityObject(Of Patient, Patient.DetailsClass)

    ''' <summary>
    ''' The class is Partial and NotInheritable. Members can be added in another partial file,
    ''' but no subclass can override these accessors. No property keeps its value in a field of
    ''' this class; each one reads and writes through EntityDetails, using its own
    ''' PropertySetProperties key.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub New()
        ' The parameterless constructor passes Nothing as the entity set to the overload below.
        Me.New(Nothing)
    End Sub

    ''' <summary>
    ''' Callers that already hold an EntitySet(Of Patient) use this overload, and the parameterless
    ''' constructor reaches it with Nothing. The set goes straight to the base class and is not kept
    ''' in any field here. The DataWorkspace property below reads Details.EntitySet, so what it
    ''' finds depends on the set the base class holds for this entity, not on anything this
    ''' constructor stores itself.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub New(ByVal entitySet As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Patient))
        ' A Visual Basic constructor must call MyBase.New as its first statement. The base part of
        ' the object is therefore built before Initialize receives Me, and moving Initialize above
        ' this line would not compile.
        MyBase.New(entitySet)
        ' Every property accessor below goes through EntityDetails for this Patient and
        ' DetailsClass pair, so this Initialize call sits in the constructor, straight after
        ' the base call and before any property can be read or set.
        Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).Initialize(Me)
    End Sub

    ''' <summary>
    ''' Private, so only members of Patient, including those in its other partial file, can read it.
    ''' Its type is IApplication(Of DataWorkspace), tied to the same workspace type that
    ''' DataWorkspace below casts to. The getter does not go through Details, so unlike
    ''' DataWorkspace it does not depend on this entity's entity set.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private ReadOnly Property Application As Global.Microsoft.LightSwitch.IApplication(Of DataWorkspace)
        Get
            ' This returns the shared current application rather than one found through this
            ' entity, so every Patient instance sees the same object.
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property

    ''' <summary>
    ''' The result follows the entity set this Patient belongs to, hop by hop: the set, its data
    ''' service, then that service's workspace. Two Patients whose sets sit in different workspaces
    ''' give different results here, while Application returns one shared object for both.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private ReadOnly Property DataWorkspace As DataWorkspace
        Get
            ' DirectCast throws InvalidCastException if the workspace reached through the
            ' entity set chain is not this application's DataWorkspace type. This property has
            ' no null checks, so every link in that chain has to be present when it is read.
            Return DirectCast(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace, DataWorkspace)
        End Get
    End Property

    ''' <summary>
    ''' No member in either partial file writes the patientno key. Its value reaches this getter
    ''' only through EntityDetails. Neither SummaryName nor Age reads it, so it does not appear in
    ''' the display name.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public ReadOnly Property patientno As Integer
        Get
            ' patientno has no setter, so code using this class can read the number but never
            ' assign it. It is a plain Integer rather than a nullable one, so callers get no
            ' Nothing to test for.
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of Integer)(Me, DetailsClass.PropertySetProperties.patientno)
        End Get
    End Property

    ''' <summary>
    ''' SummaryName_Compute puts surname first, followed by a comma and a space. VB's &amp; treats
    ''' Nothing as an empty string. With surname Nothing and prefname "Ann" the summary is ", Ann".
    ''' With surname "Lee" and both prefname and firstname Nothing it is "Lee, ".
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property surname As String
        Get
            ' The getter reads through the same key as its setter. GetValue's type argument
            ' has to match the declared property type, String here, or the read and the
            ' property disagree.
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.surname)
        End Get
        Set(ByVal value As String)
            ' Every setter follows one pattern: the PropertySetProperties entry and the
            ' generic type argument must be the ones for this property. If a block is copied
            ' and the key is left unchanged, this property would write another field's value
            ' while still compiling.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.surname, value)
        End Set
    End Property

    ''' <summary>
    ''' givennames plays no part in SummaryName, which reads only surname, prefname and firstname.
    ''' It is stored apart from firstname and middlename, and setting it does not split it into
    ''' either of them or change them.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property givennames As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.givennames)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.givennames, value)
        End Set
    End Property

    ''' <summary>
    ''' firstname is the fallback in SummaryName and is used only when prefname is Nothing or
    ''' exactly empty. With surname "Lee", prefname "" and firstname "Robert", the summary is "Lee,
    ''' Robert". Once prefname is "Bob" the summary becomes "Lee, Bob" and firstname is no longer
    ''' shown.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property firstname As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.firstname)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.firstname, value)
        End Set
    End Property

    ''' <summary>
    ''' middlename is not part of SummaryName, so changing it leaves the display name as it was.
    ''' Each property here carries DebuggerNonUserCode, so with Just My Code on the debugger steps
    ''' over these accessors; stopping inside one needs that option turned off.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property middlename As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.middlename)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.middlename, value)
        End Set
    End Property

    ''' <summary>
    ''' salutation is stored apart from the name fields and is not added to SummaryName. Any title
    ''' shown with the name has to be joined by the code that displays it.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property salutation As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.salutation)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.salutation, value)
        End Set
    End Property

    ''' <summary>
    ''' Only Nothing and the empty string count as missing in SummaryName_Compute, and this setter
    ''' does not trim. Take surname "Lee", prefname " " (one space) and firstname "Robert". The
    ''' summary is "Lee,  " with two trailing spaces, and firstname is not shown.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property prefname As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.prefname)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.prefname, value)
        End Set
    End Property

    ''' <summary>
    ''' street1 and street2 are two independent lines under separate keys. Nothing here joins them
    ''' into one address string.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property street1 As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.street1)
        End Get
        Set(ByVal value As String)
            ' Street, suburb and name strings are passed to SetValue unchanged, with no
            ' trimming, length check or conversion of empty to Nothing.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.street1, value)
        End Set
    End Property

    ''' <summary>
    ''' street2 can hold a value while street1 is Nothing, because neither setter looks at the
    ''' other. Code that prints an address sees the lines exactly as they were set.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property street2 As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.street2)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.street2, value)
        End Set
    End Property

    ''' <summary>
    ''' suburb is a free String with no link to postcode, so a suburb and a postcode that do not
    ''' belong together are both stored as given.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property suburb As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.suburb)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.suburb, value)
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property postcode As System.Nullable(Of Short)
        Get
            ' A postcode with a leading zero does not survive as a number. If "0800" is
            ' converted to Short it is stored and read back as 800, so any display that needs
            ' four digits has to pad the value itself.
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of System.Nullable(Of Short))(Me, DetailsClass.PropertySetProperties.postcode)
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' postcode is a nullable Short, so it holds only whole numbers from -32768 to
            ' 32767, or Nothing when no postcode is recorded. A four-digit value such as 2000
            ' fits. A value above 32767, such as 40000, does not fit the type, so it cannot
            ' reach this setter as a Short. No range or digit-count check happens here;
            ' negative numbers pass straight to SetValue.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of System.Nullable(Of Short))(Me, DetailsClass.PropertySetProperties.postcode, value)
        End Set
    End Property

    ''' <summary>
    ''' mailingname is separate from SummaryName and from the name fields. Setting surname or
    ''' firstname does not change it, and setting it does not change them.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property mailingname As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.mailingname)
        End Get
        Set(ByVal value As String)
            ' The mailing fields are separate properties from the home address fields. Nothing
            ' in this class fills them from street1, street2, suburb or postcode, so an empty
            ' mailing address stays empty.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.mailingname, value)
        End Set
    End Property

    ''' <summary>
    ''' mailingstreet1 and mailingstreet2 follow the same two-line pattern as street1 and street2.
    ''' Each is kept under its own key, and neither is checked against the other.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property mailingstreet1 As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.mailingstreet1)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.mailingstreet1, value)
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property mailingstreet2 As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.mailingstreet2)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.mailingstreet2, value)
        End Set
    End Property

    ''' <summary>
    ''' mailingsuburb can differ from suburb. No code here compares the two or copies one into the
    ''' other.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property mailingsuburb As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.mailingsuburb)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.mailingsuburb, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property mailingpostcode As System.Nullable(Of Short)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of System.Nullable(Of Short))(Me, DetailsClass.PropertySetProperties.mailingpostcode)
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Same Short range and leading-zero rule as postcode. The mailing postcode is set
            ' on its own, and nothing here copies the home postcode into it or falls back to
            ' it when it is Nothing.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of System.Nullable(Of Short))(Me, DetailsClass.PropertySetProperties.mailingpostcode, value)
        End Set
    End Property

    ''' <summary>
    ''' The four phone fields are Strings, so leading zeros, spaces and a plus sign are kept exactly
    ''' as typed. No member here picks one of them as the main number or checks that any of them is
    ''' filled.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property phoneh As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.phoneh)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.phoneh, value)
        End Set
    End Property

    ''' <summary>
    ''' phonew has its own key, so setting it leaves phoneh, phonem and phonef unchanged.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property phonew As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.phonew)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.phonew, value)
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property phonem As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.phonem)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.phonem, value)
        End Set
    End Property

    ''' <summary>
    ''' phonef is another free String, and its contents are not checked here for digits or length.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property phonef As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.phonef)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.phonef, value)
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property email As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.email)
        End Get
        Set(ByVal value As String)
            ' The email value is stored as given. No format check is made here, and Nothing or
            ' an empty string passes through unchanged.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.email, value)
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property sex As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.sex)
        End Get
        Set(ByVal value As String)
            ' sex is a free String. This setter does not restrict it to a fixed set of values,
            ' and it does not change case or trim it.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.sex, value)
        End Set
    End Property

    ''' <summary>
    ''' dob is the only stored property that Age_Compute reads. With dob Nothing, Age is 0, the same
    ''' value a child born within the last year gets, so Age alone cannot show whether a birth date
    ''' is recorded. dob.HasValue answers that.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property dob As System.Nullable(Of Date)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of System.Nullable(Of Date))(Me, DetailsClass.PropertySetProperties.dob)
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' dob is a nullable Date, and Nothing means the birth date is unknown. Nothing
            ' here checks it against death or against the current date.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of System.Nullable(Of Date))(Me, DetailsClass.PropertySetProperties.dob, value)
        End Set
    End Property

    ''' <summary>
    ''' Age_Compute does not read death. It measures from dob to the current time whether or not a
    ''' death date is set.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property death As System.Nullable(Of Date)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of System.Nullable(Of Date))(Me, DetailsClass.PropertySetProperties.death)
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' death is Nothing while no death date is recorded. No ordering against dob is
            ' enforced here, so a death date earlier than the birth date passes straight to
            ' SetValue.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of System.Nullable(Of Date))(Me, DetailsClass.PropertySetProperties.death, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property medicareno As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.medicareno)
        End Get
        Set(ByVal value As String)
            ' medicareno is held as a String, so unlike postcode it keeps leading zeros and
            ' any spacing exactly as entered. No length or digit check is made here.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.medicareno, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property medicareexp As System.Nullable(Of Date)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of System.Nullable(Of Date))(Me, DetailsClass.PropertySetProperties.medicareexp)
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' The expiry date is stored without its time of day. Nothing here compares it with the current
            ' date, so a past date is accepted, and Nothing means no expiry is recorded.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of System.Nullable(Of Date))(Me, DetailsClass.PropertySetProperties.medicareexp, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property subnum As System.Nullable(Of Short)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of System.Nullable(Of Short))(Me, DetailsClass.PropertySetProperties.subnum)
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' subnum is also a nullable Short, with the same range of -32768 to 32767. Nothing
            ' means no value is recorded.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of System.Nullable(Of Short))(Me, DetailsClass.PropertySetProperties.subnum, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property dvano As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.dvano)
        End Get
        Set(ByVal value As String)
            ' dvano is a String with no format check. It is set apart from dvaexp and dvacat,
            ' so a number can exist with no expiry date or category, and an expiry date or
            ' category can exist with no number.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.dvano, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property dvaexp As System.Nullable(Of Date)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of System.Nullable(Of Date))(Me, DetailsClass.PropertySetProperties.dvaexp)
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Same rule as medicareexp: no comparison with today's date, and Nothing means no
            ' date is recorded.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of System.Nullable(Of Date))(Me, DetailsClass.PropertySetProperties.dvaexp, value)
        End Set
    End Property

    ''' <summary>
    ''' dvacat is a free String. Its value is not tied to dvano or checked against any list here.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property dvacat As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.dvacat)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.dvacat, value)
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property hccpensno As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.hccpensno)
        End Get
        Set(ByVal value As String)
            ' hccpensno and hccpensexp are independent in the same way. Setting one neither
            ' sets nor clears the other.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.hccpensno, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property hccpensexp As System.Nullable(Of Date)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of System.Nullable(Of Date))(Me, DetailsClass.PropertySetProperties.hccpensexp)
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Same as the other expiry dates: stored unchecked, with Nothing for no date.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of System.Nullable(Of Date))(Me, DetailsClass.PropertySetProperties.hccpensexp, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property ethnicityno As System.Nullable(Of Integer)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of System.Nullable(Of Integer))(Me, DetailsClass.PropertySetProperties.ethnicityno)
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' ethnicityno is a nullable Integer. No check here limits which numbers are
            ' accepted.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of System.Nullable(Of Integer))(Me, DetailsClass.PropertySetProperties.ethnicityno, value)
        End Set
    End Property

    ''' <summary>
    ''' occupation is a free String stored apart from employer. Setting one does not fill or clear
    ''' the other.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property occupation As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.occupation)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.occupation, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property usualdoctoruserno As System.Nullable(Of Integer)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of System.Nullable(Of Integer))(Me, DetailsClass.PropertySetProperties.usualdoctoruserno)
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' usualdoctoruserno, doctorid and doctorno are three separate nullable Integers.
            ' Setting one never changes the others, so any code that relies on them agreeing
            ' has to set each one itself.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of System.Nullable(Of Integer))(Me, DetailsClass.PropertySetProperties.usualdoctoruserno, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property doctorid As System.Nullable(Of Integer)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of System.Nullable(Of Integer))(Me, DetailsClass.PropertySetProperties.doctorid)
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Independent of usualdoctoruserno and doctorno, with Nothing meaning no value.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of System.Nullable(Of Integer))(Me, DetailsClass.PropertySetProperties.doctorid, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property doctorno As System.Nullable(Of Integer)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of System.Nullable(Of Integer))(Me, DetailsClass.PropertySetProperties.doctorno)
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Independent of usualdoctoruserno and doctorid, with Nothing meaning no value.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of System.Nullable(Of Integer))(Me, DetailsClass.PropertySetProperties.doctorno, value)
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property healthfundno As System.Nullable(Of Integer)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of System.Nullable(Of Integer))(Me, DetailsClass.PropertySetProperties.healthfundno)
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' healthfundno is a nullable Integer. fundmember and fundupi are set apart from
            ' it, so fund details can be present while this is Nothing.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of System.Nullable(Of Integer))(Me, DetailsClass.PropertySetProperties.healthfundno, value)
        End Set
    End Property

    ''' <summary>
    ''' fundmember and fundupi are Strings, so identifiers with leading zeros or letters keep their
    ''' exact form. Neither setter checks length or format, and each writes only its own key.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property fundmember As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.fundmember)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.fundmember, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property fundupi As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.fundupi)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.fundupi, value)
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property maritalstatus As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.maritalstatus)
        End Get
        Set(ByVal value As String)
            ' maritalstatus is a free String with the same lack of restriction as sex.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.maritalstatus, value)
        End Set
    End Property

    ''' <summary>
    ''' labourforcestatus is a nullable Short, so it holds a whole number from -32768 to 32767 or
    ''' Nothing. The setter does not limit it to any fixed set of codes.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property labourforcestatus As System.Nullable(Of Short)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of System.Nullable(Of Short))(Me, DetailsClass.PropertySetProperties.labourforcestatus)
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of System.Nullable(Of Short))(Me, DetailsClass.PropertySetProperties.labourforcestatus, value)
        End Set
    End Property

    ''' <summary>
    ''' privacycontact is a nullable Short rather than a Boolean, so it can hold many more than two
    ''' states, or Nothing. Nothing here restricts which numbers are stored.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property privacycontact As System.Nullable(Of Short)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of System.Nullable(Of Short))(Me, DetailsClass.PropertySetProperties.privacycontact)
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of System.Nullable(Of Short))(Me, DetailsClass.PropertySetProperties.privacycontact, value)
        End Set
    End Property

    ''' <summary>
    ''' privacynotes is free text kept apart from privacycontact. Setting one leaves the other
    ''' unchanged, so the two can disagree.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property privacynotes As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.privacynotes)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.privacynotes, value)
        End Set
    End Property

    ''' <summary>
    ''' notes through notes5 are five separate Strings, each with its own PropertySetProperties key.
    ''' Text is not moved from one to the next, and no length limit is applied in these setters.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property notes As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.notes)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.notes, value)
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property notes2 As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.notes2)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.notes2, value)
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property notes3 As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.notes3)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.notes3, value)
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property notes4 As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.notes4)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.notes4, value)
        End Set
    End Property

    ''' <summary>
    ''' notes5 is the last of the five note fields. Another field of this kind would need its own
    ''' PropertySetProperties key as well as a property here, since each accessor names its key
    ''' directly.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property notes5 As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.notes5)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.notes5, value)
        End Set
    End Property

    ''' <summary>
    ''' nextofkinrelationshipno is a nullable Integer held apart from nextofkin. Either one can be
    ''' set while the other is Nothing.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property nextofkinrelationshipno As System.Nullable(Of Integer)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of System.Nullable(Of Integer))(Me, DetailsClass.PropertySetProperties.nextofkinrelationshipno)
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of System.Nullable(Of Integer))(Me, DetailsClass.PropertySetProperties.nextofkinrelationshipno, value)
        End Set
    End Property

    ''' <summary>
    ''' The next-of-kin block repeats the shape of the home address: name, two street lines, suburb,
    ''' postcode and phone. Each field has its own key, so none of them falls back to the patient's
    ''' own address when empty.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property nextofkin As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.nextofkin)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.nextofkin, value)
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property nextofkinstreet1 As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.nextofkinstreet1)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.nextofkinstreet1, value)
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property nextofkinstreet2 As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.nextofkinstreet2)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.nextofkinstreet2, value)
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property nextofkinsuburb As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.nextofkinsuburb)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.nextofkinsuburb, value)
        End Set
    End Property

    ''' <summary>
    ''' Same nullable Short as postcode, so the same range applies and leading zeros are lost in the
    ''' same way.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property nextofkinpostcode As System.Nullable(Of Short)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of System.Nullable(Of Short))(Me, DetailsClass.PropertySetProperties.nextofkinpostcode)
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of System.Nullable(Of Short))(Me, DetailsClass.PropertySetProperties.nextofkinpostcode, value)
        End Set
    End Property

    ''' <summary>
    ''' Only one phone String is kept for the next of kin, against four for the patient. It is
    ''' stored exactly as given.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property nextofkinphone As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.nextofkinphone)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.nextofkinphone, value)
        End Set
    End Property

    ''' <summary>
    ''' employer and employercontact are separate Strings, and neither setter checks or changes the
    ''' other.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property employer As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.employer)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.employer, value)
        End Set
    End Property

    ''' <summary>
    ''' The employer street lines are independent of street1 and mailingstreet1. Giving the employer
    ''' the patient's own address takes explicit sets on these properties.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property employerstreet1 As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.employerstreet1)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.employerstreet1, value)
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property employerstreet2 As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.employerstreet2)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.employerstreet2, value)
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property employersuburb As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.employersuburb)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.employersuburb, value)
        End Set
    End Property

    ''' <summary>
    ''' Same nullable Short as postcode, with the same range and the same loss of leading zeros.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property employerpostcode As System.Nullable(Of Short)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of System.Nullable(Of Short))(Me, DetailsClass.PropertySetProperties.employerpostcode)
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of System.Nullable(Of Short))(Me, DetailsClass.PropertySetProperties.employerpostcode, value)
        End Set
    End Property

    ''' <summary>
    ''' employerphone is a free String, separate from the patient's four phone fields and from
    ''' nextofkinphone.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property employerphone As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.employerphone)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.employerphone, value)
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property employercontact As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.employercontact)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.employercontact, value)
        End Set
    End Property

    ''' <summary>
    ''' photo is a Byte array, and the setter makes no size or content check. Nothing means no image
    ''' is set. Changing bytes inside an array already read does not pass through SetValue; only
    ''' assigning an array to photo does.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property photo As Byte()
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of Byte())(Me, DetailsClass.PropertySetProperties.photo)
        End Get
        Set(ByVal value As Byte())
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of Byte())(Me, DetailsClass.PropertySetProperties.photo, value)
        End Set
    End Property

    ''' <summary>
    ''' firstvisit is a nullable Date set on its own. Nothing here compares it with dob, death or
    ''' createdate.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property firstvisit As System.Nullable(Of Date)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of System.Nullable(Of Date))(Me, DetailsClass.PropertySetProperties.firstvisit)
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of System.Nullable(Of Date))(Me, DetailsClass.PropertySetProperties.firstvisit, value)
        End Set
    End Property

    ''' <summary>
    ''' createdate, createdby, lastmodifieddate and lastmodifiedby have public setters. No member of
    ''' Patient fills them, so their values are whatever callers or EntityDetails put there.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property createdate As System.Nullable(Of Date)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of System.Nullable(Of Date))(Me, DetailsClass.PropertySetProperties.createdate)
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of System.Nullable(Of Date))(Me, DetailsClass.PropertySetProperties.createdate, value)
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property createdby As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.createdby)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.createdby, value)
        End Set
    End Property

    ''' <summary>
    ''' None of the other setters in this class touch lastmodifieddate or lastmodifiedby. Changing
    ''' surname, for example, leaves both as they were unless they are also assigned.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property lastmodifieddate As System.Nullable(Of Date)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of System.Nullable(Of Date))(Me, DetailsClass.PropertySetProperties.lastmodifieddate)
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of System.Nullable(Of Date))(Me, DetailsClass.PropertySetProperties.lastmodifieddate, value)
        End Set
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property lastmodifiedby As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.lastmodifiedby)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.lastmodifiedby, value)
        End Set
    End Property

    ''' <summary>
    ''' isActive has three states: True, False and Nothing. In Visual Basic an If on a Nullable(Of
    ''' Boolean) treats Nothing as False, and Not Nothing is still Nothing. A Patient with isActive
    ''' Nothing is therefore skipped by both If p.isActive Then and If Not p.isActive Then, and code
    ''' that must place it on one side has to test HasValue first.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property isActive As System.Nullable(Of Boolean)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of System.Nullable(Of Boolean))(Me, DetailsClass.PropertySetProperties.isActive)
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of System.Nullable(Of Boolean))(Me, DetailsClass.PropertySetProperties.isActive, value)
        End Set
    End Property

    ''' <summary>
    ''' SummaryName has no setter, and its value comes from SummaryName_Compute in the other partial
    ''' file. Changes to how the name is built belong there, not in this getter. Only surname,
    ''' prefname and firstname feed it.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public ReadOnly Property SummaryName As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.SummaryName)
        End Get
    End Property

    ''' <summary>
    ''' Age comes from Age_Compute, which reads dob and Now. Take someone born 15 June, checked on 1
    ''' March twenty-four calendar years later: DateDiff gives 24, dob plus 24 years is still ahead,
    ''' so Age is 23. On 15 June itself, dob plus 24 years is midnight, not after Now, so Age is 24.
    ''' A dob later in the current year gives -1, since DateDiff is 0 and dob is still ahead.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public ReadOnly Property Age As Integer
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of Integer)(Me, DetailsClass.PropertySetProperties.Age)
        End Get
    End Property

    ''' <summary>
    ''' Allergies has no setter and is typed IEnumerable(Of Allergy), so through this property
    ''' callers can only read and enumerate it. The sequence comes from EntityDetails under the
    ''' Allergies key each time the getter runs.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public ReadOnly Property Allergies As Global.System.Collections.Generic.IEnumerable(Of Allergy)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of Global.System.Collections.Generic.IEnumerable(Of Allergy))(Me, DetailsClass.PropertySetProperties.Allergies)
        End Get
    End Property

    ''' <summary>
    ''' Unlike Allergies and Medications, Patient_More is a single object with a setter, so code can
    ''' assign or replace it directly. The value goes through SetValue like the scalar fields.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property Patient_More As Global.LightSwitchApplication.Patient_More
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of Global.LightSwitchApplication.Patient_More)(Me, DetailsClass.PropertySetProperties.Patient_More)
        End Get
        Set(ByVal value As Global.LightSwitchApplication.Patient_More)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).SetValue(Of Global.LightSwitchApplication.Patient_More)(Me, DetailsClass.PropertySetProperties.Patient_More, value)
        End Set
    End Property

    ''' <summary>
    ''' Medications follows the Allergies pattern: a read-only IEnumerable(Of Medication) under its
    ''' own key. Each read calls GetValue again, because the getter stores nothing in a field of
    ''' this class.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public ReadOnly Property Medications As Global.System.Collections.Generic.IEnumerable(Of Medication)
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Patient, Patient.DetailsClass).GetValue(Of Global.System.Collections.Generic.IEnumerable(Of Medication))(Me, DetailsClass.PropertySetProperties.Medications)
        End Get
    End Property
End Class
