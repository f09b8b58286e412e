''' <summary>
''' Holds the strings and string arrays that one report is built from, each behind a public get/set
''' property that stores and returns its value unchanged. The only computed member is TODAY, which
''' formats the current clock time on every read. No member calls another, so the properties can be
''' set and read in any order. Every string field and every array field except mFreeText stays
''' Nothing until a caller assigns it. Array properties hand out the stored array reference itself,
''' so element writes by a caller change what later readers of this object see.
''' </summary>
Public Class clsReport

    ''' <summary>
    ''' These three fields back the ProgramName, ProgramVersion and Headline properties. Read before
    ''' being set, they return Nothing, not an empty string.
    ''' </summary>
    Private mProgramName As String
    Private mProgramVersion As String
    Private mHeadline As String

    ''' <summary>
    ''' Each field in this block backs the property whose name is the field name with "m" replaced
    ''' by "lbl", for example mConfirmation and lblConfirmation. The mFanVoltage and mPipeLen fields
    ''' belong to lblFanVoltage and lblPipeLen, not to the Result_ properties of similar name.
    ''' </summary>
    Private mConfirmation As String
    Private mInputParameter As String
    Private mDeviceName As String
    Private mNumOfHoles As String
    Private mSensitivity As String
    Private mModulType As String
    Private mFilter As String
    Private mAux As String
    ''' <summary>
    ''' The mResult_ fields are read and written only through the Result_ property with the same
    ''' suffix, and nothing here checks or converts their contents, so numeric-looking values such
    ''' as the hole count stay plain strings.
    ''' </summary>
    Private mResult_DeviceName As String
    Private mResult_NumOfHoles As String
    Private mResult_Sens As String
    Private mResult_FilterName As String
    Private mResult_Aux As String
    Private mResult_Pipe As String
    Private mResult_FanVoltage As String
    Private mResult_PipeLen As String
    Private mResult_SensClass As String
    Private mResult_ModuleType As String
    Private mPipeConfig As String
    Private mPipeSystem As String
    Private mFanVoltage As String
    Private mPipeLen As String
    Private mRequirements As String
    Private mEN5420 As String
    Private mCreditsHead As String
    Private mCreditsText01 As String
    Private mRights As String

    ''' <summary>
    ''' mCompany is returned through lblCompany with no default text.
    ''' </summary>
    Private mCompany As String
    ''' <summary>
    ''' The two arrays below have no length fixed here, and a caller may assign arrays of any size
    ''' or Nothing.
    ''' </summary>
    Private maPipeCountName() As String
    Private maDiameterLegend() As String

    ''' <summary>
    ''' One array per pipe, each tied to exactly one property, lblHolesPipe01 through
    ''' lblHolesPipe08. The class keeps no link between these arrays, their lengths, or the length
    ''' of maPipeCountName, so any such agreement must be kept by the code that fills them.
    ''' </summary>
    Private maHolesPipe01() As String
    Private maHolesPipe02() As String
    Private maHolesPipe03() As String
    Private maHolesPipe04() As String
    Private maHolesPipe05() As String
    Private maHolesPipe06() As String
    Private maHolesPipe07() As String
    Private maHolesPipe08() As String

    ''' <summary>
    ''' Backed by lblPipeSummaryHead and lblPipeSummary respectively, and stored exactly as
    ''' assigned.
    ''' </summary>
    Private mPipeSummaryHead As String
    Private mPipeSummary As String

    Private mDiameterHead As String

    ''' <summary>
    ''' mProjectData is an array even though it lacks the "ma" prefix used by the other array
    ''' fields, and like them it is Nothing until assigned.
    ''' </summary>
    Private mDummyHeadline As String
    Private mProjectData() As String

    Private mVariant As String

    ''' <summary>
    ''' The bound 32 gives 33 elements, indices 0 through 32, all initially Nothing. This is the
    ''' only array field that exists before any setter runs, so indexing lblFreeText on a fresh
    ''' object does not hit a null reference.
    ''' </summary>
    Private mFreeText() As String = New String(32) {}

    Public Property ProgramName() As String
        Get
            Return mProgramName
        End Get
        Set(ByVal value As String)
            mProgramName = value
        End Set
    End Property

    ''' <summary>
    ''' The value is computed on each read and never stored, so two reads can differ.
    ''' </summary>
    Public ReadOnly Property TODAY() As String
        Get
            ' The date and the time come from two separate reads of the clock, each formatted with
            ' the current culture's short pattern and joined by a comma and a space.
            Return Now().ToShortDateString & ", " & Now.ToShortTimeString
        End Get

    End Property

    Public Property ProgramVersion() As String
        Get
            Return mProgramVersion
        End Get
        Set(ByVal value As String)
            mProgramVersion = value
        End Set
    End Property

    Public Property Headline() As String
        Get
            Return mHeadline
        End Get
        Set(ByVal value As String)
            mHeadline = value
        End Set
    End Property

    Public Property lblConfirmation() As String
        Get
            Return mConfirmation
        End Get
        Set(ByVal value As String)
            mConfirmation = value
        End Set
    End Property

    Public Property lblInputParameter() As String
        Get
            Return mInputParameter
        End Get
        Set(ByVal value As String)
            mInputParameter = value
        End Set
    End Property

    Public Property lblDeviceName() As String
        Get
            Return mDeviceName
        End Get
        Set(ByVal value As String)
            mDeviceName = value
        End Set
    End Property

    Public Property lblNumOfHoles() As String
        Get
            Return mNumOfHoles
        End Get
        Set(ByVal value As String)
            mNumOfHoles = value
        End Set
    End Property

    Public Property lblSensitivity() As String
        Get
            Return mSensitivity
        End Get
        Set(ByVal value As String)
            mSensitivity = value
        End Set
    End Property

    Public Property lblModulType() As String
        Get
            Return mModulType
        End Get
        Set(ByVal value As String)
            mModulType = value
        End Set
    End Property

    Public Property lblFilter() As String
        Get
            Return mFilter
        End Get
        Set(ByVal value As String)
            mFilter = value
        End Set
    End Property

    Public Property lblAux() As String
        Get
            Return mAux
        End Get
        Set(ByVal value As String)
            mAux = value
        End Set
    End Property

    Public Property Result_DeviceName() As String
        Get
            Return mResult_DeviceName
        End Get
        Set(ByVal value As String)
            mResult_DeviceName = value
        End Set
    End Property

    Public Property Result_NumOfHoles() As String
        Get
            Return mResult_NumOfHoles
        End Get
        Set(ByVal value As String)
            mResult_NumOfHoles = value
        End Set
    End Property

    Public Property Result_Sens() As String
        Get
            Return mResult_Sens
        End Get
        Set(ByVal value As String)
            mResult_Sens = value
        End Set
    End Property

    Public Property Result_FilterName() As String
        Get
            Return mResult_FilterName
        End Get
        Set(ByVal value As String)
            mResult_FilterName = value
        End Set
    End Property

    Public Property Result_Aux() As String
        Get
            Return mResult_Aux
        End Get
        Set(ByVal value As String)
            mResult_Aux = value
        End Set
    End Property

    Public Property Result_Pipe() As String
        Get
            Return mResult_Pipe
        End Get
        Set(ByVal value As String)
            mResult_Pipe = value
        End Set
    End Property

    Public Property Result_FanVoltage() As String
        Get
            Return mResult_FanVoltage
        End Get
        Set(ByVal value As String)
            mResult_FanVoltage = value
        End Set
    End Property

    Public Property Result_PipeLen() As String
        Get
            Return mResult_PipeLen
        End Get
        Set(ByVal value As String)
            mResult_PipeLen = value
        End Set
    End Property

    Public Property Result_SensClass() As String
        Get
            Return mResult_SensClass
        End Get
        Set(ByVal value As String)
            mResult_SensClass = value
        End Set
    End Property

    Public Property Result_ModuleType() As String
        Get
            Return mResult_ModuleType
        End Get
        Set(ByVal value As String)
            mResult_ModuleType = value
        End Set
    End Property

    Public Property lblPipeConfig() As String
        Get
            Return mPipeConfig
        End Get
        Set(ByVal value As String)
            mPipeConfig = value
        End Set
    End Property

    Public Property lblPipeSystem() As String
        Get
            Return mPipeSystem
        End Get
        Set(ByVal value As String)
            mPipeSystem = value
        End Set
    End Property

    Public Property lblFanVoltage() As String
        Get
            Return mFanVoltage
        End Get
        Set(ByVal value As String)
            mFanVoltage = value
        End Set
    End Property

    Public Property lblPipeLen() As String
        Get
            Return mPipeLen
        End Get
        Set(ByVal value As String)
            mPipeLen = value
        End Set
    End Property

    Public Property lblRequirements() As String
        Get
            Return mRequirements
        End Get
        Set(ByVal value As String)
            mRequirements = value
        End Set
    End Property

    Public Property lblEN5420() As String
        Get
            Return mEN5420
        End Get
        Set(ByVal value As String)
            mEN5420 = value
        End Set
    End Property

    Public Property lblCreditsHead() As String
        Get
            Return mCreditsHead
        End Get
        Set(ByVal value As String)
            mCreditsHead = value
        End Set
    End Property

    Public Property lblCreditsText01() As String
        Get
            Return mCreditsText01
        End Get
        Set(ByVal value As String)
            mCreditsText01 = value
        End Set
    End Property

    Public Property lblRights() As String
        Get
            Return mRights
        End Get
        Set(ByVal value As String)
            mRights = value
        End Set
    End Property

    Public Property lblCompany() As String
        Get
            Return mCompany
        End Get
        Set(ByVal value As String)
            mCompany = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the same array object the setter received, not a copy, so changing an
    ''' element through either reference is visible through the other.
    ''' </summary>
    Public Property lblPipeCountName() As String()
        Get
            Return maPipeCountName
        End Get
        Set(ByVal value As String())
            maPipeCountName = value
        End Set
    End Property

    ''' <summary>
    ''' As with lblPipeCountName, the stored reference is shared with the caller.
    ''' </summary>
    Public Property lblDiameterLegend() As String()
        Get
            Return maDiameterLegend
        End Get
        Set(ByVal value As String())
            maDiameterLegend = value
        End Set
    End Property

    ''' <summary>
    ''' Reading an element through this property before it has been assigned throws a
    ''' NullReferenceException, because maHolesPipe01 starts as Nothing. The same holds for the
    ''' seven properties that follow.
    ''' </summary>
    Public Property lblHolesPipe01() As String()
        Get
            Return maHolesPipe01
        End Get
        Set(ByVal value As String())
            maHolesPipe01 = value
        End Set
    End Property

    Public Property lblHolesPipe02() As String()
        Get
            Return maHolesPipe02
        End Get
        Set(ByVal value As String())
            maHolesPipe02 = value
        End Set
    End Property

    Public Property lblHolesPipe03() As String()
        Get
            Return maHolesPipe03
        End Get
        Set(ByVal value As String())
            maHolesPipe03 = value
        End Set
    End Property

    Public Property lblHolesPipe04() As String()
        Get
            Return maHolesPipe04
        End Get
        Set(ByVal value As String())
            maHolesPipe04 = value
        End Set
    End Property

    Public Property lblHolesPipe05() As String()
        Get
            Return maHolesPipe05
        End Get
        Set(ByVal value As String())
            maHolesPipe05 = value
        End Set
    End Property

    Public Property lblHolesPipe06() As String()
        Get
            Return maHolesPipe06
        End Get
        Set(ByVal value As String())
            maHolesPipe06 = value
        End Set
    End Property

    Public Property lblHolesPipe07() As String()
        Get
            Return maHolesPipe07
        End Get
        Set(ByVal value As String())
            maHolesPipe07 = value
        End Set
    End Property

    ''' <summary>
    ''' lblHolesPipe08 is the last pipe slot the class offers, and data for any further pipe has no
    ''' property to hold it.
    ''' </summary>
    Public Property lblHolesPipe08() As String()
        Get
            Return maHolesPipe08
        End Get
        Set(ByVal value As String())
            maHolesPipe08 = value
        End Set
    End Property

    Public Property lblPipeSummaryHead() As String
        Get
            Return mPipeSummaryHead
        End Get
        Set(ByVal value As String)
            mPipeSummaryHead = value
        End Set
    End Property

    Public Property lblPipeSummary() As String
        Get
            Return mPipeSummary
        End Get
        Set(ByVal value As String)
            mPipeSummary = value
        End Set
    End Property

    ''' <summary>
    ''' lblDiameterHead pairs only by name with lblDiameterLegend, and the class does not connect
    ''' the two.
    ''' </summary>
    Public Property lblDiameterHead() As String
        Get
            Return mDiameterHead
        End Get
        Set(ByVal value As String)
            mDiameterHead = value
        End Set
    End Property

    ''' <summary>
    ''' Stores whatever string it is given. Nothing in this class reads it apart from its own
    ''' getter.
    ''' </summary>
    Public Property lblDummyHeadline() As String
        Get
            Return mDummyHeadline
        End Get
        Set(ByVal value As String)
            mDummyHeadline = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the mProjectData field directly, so the array a caller assigns is the one
    ''' later callers receive.
    ''' </summary>
    Public Property lblProjectData() As String()
        Get
            Return mProjectData
        End Get
        Set(ByVal value As String())
            mProjectData = value
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing until a value is assigned.
    ''' </summary>
    Public Property lblVariant() As String
        Get
            Return mVariant
        End Get
        Set(ByVal value As String)
            mVariant = value
        End Set
    End Property

    Public Property lblFreeText() As String()
        Get
            Return mFreeText
        End Get
        Set(ByVal value As String())
            ' Assigning here replaces the preallocated 33-element array entirely. A shorter array,
            ' or Nothing, removes indices that code written against the default size might expect.
            mFreeText = value
        End Set
    End Property
End Class
