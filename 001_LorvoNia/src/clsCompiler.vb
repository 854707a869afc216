Imports System.Reflection

Public Class clsCompiler

    ''' <summary>
    ''' Each two-index memory accessor reads or writes element (a, i) of its table directly, so a
    ''' setter's change is seen by every later reader, and an index outside the array's bounds
    ''' throws IndexOutOfRangeException.
    ''' </summary>
    Public Shared Property DFOUTMemory(ByVal a As Integer, ByVal i As Integer) As Byte
        Get
            Return DFOUTEEPROM(a, i)
        End Get
        Set(ByVal value As Byte)
            DFOUTEEPROM(a, i) = value
        End Set
    End Property
    Public Shared Property DFCKMemory(ByVal a As Integer, ByVal i As Integer) As Byte
        Get
            Return DFCKEEPROM(a, i)
        End Get
        Set(ByVal value As Byte)
            DFCKEEPROM(a, i) = value
        End Set
    End Property
    Public Shared Property DFCKXMemory(ByVal a As Integer, ByVal i As Integer) As Byte
        Get
            Return DFCKXEEPROM(a, i)
        End Get
        Set(ByVal value As Byte)
            DFCKXEEPROM(a, i) = value
        End Set
    End Property
    Public Shared Property DFCLMemory(ByVal a As Integer, ByVal i As Integer) As Byte
        Get
            Return DFCLEEPROM(a, i)
        End Get
        Set(ByVal value As Byte)
            DFCLEEPROM(a, i) = value
        End Set
    End Property
    Public Shared Property DFCLXMemory(ByVal a As Integer, ByVal i As Integer) As Byte
        Get
            Return DFCLXEEPROM(a, i)
        End Get
        Set(ByVal value As Byte)
            DFCLXEEPROM(a, i) = value
        End Set
    End Property
    ''' <summary>
    ''' The single-index memory tables follow the same pass-through rule, with one index i.
    ''' </summary>
    Public Shared Property DFSCMemory(ByVal i As Integer) As Byte
        Get
            Return DFSCEEPROM(i)
        End Get
        Set(ByVal value As Byte)
            DFSCEEPROM(i) = value
        End Set
    End Property
    Public Shared Property DFCCMemory(ByVal a As Integer, ByVal i As Integer) As Byte
        Get
            Return DFCCEEPROM(a, i)
        End Get
        Set(ByVal value As Byte)
            DFCCEEPROM(a, i) = value
        End Set
    End Property
    Public Shared Property DFCTMemory(ByVal i As Integer) As Byte
        Get
            Return DFCTEEPROM(i)
        End Get
        Set(ByVal value As Byte)
            DFCTEEPROM(i) = value
        End Set
    End Property
    Public Shared Property DFTZMemory(ByVal i As Integer) As Byte
        Get
            Return DFTZEEPROM(i)
        End Get
        Set(ByVal value As Byte)
            DFTZEEPROM(i) = value
        End Set
    End Property

    Public Shared ReadOnly Property DFOUTInfoLen(ByVal i As Integer, ByVal j As Integer) As Integer
        Get
            Return OInfo(i, j).EquLen
        End Get
    End Property
    ''' <summary>
    ''' Byte() is a reference type, so callers receive the array held in the OInfo entry itself, and
    ''' changing its bytes changes that entry.
    ''' </summary>
    Public Shared ReadOnly Property DFOUTInfoEqu(ByVal i As Integer, ByVal j As Integer) As Byte()
        Get
            Return OInfo(i, j).Equation
        End Get

    End Property
    Public Shared Property DFOUTInfoID(ByVal i As Integer, ByVal j As Integer) As Byte
        Get
            Return OInfo(i, j).IDCode
        End Get
        Set(ByVal value As Byte)
            OInfo(i, j).IDCode = value
        End Set
    End Property
    Public Shared Property DFOUTInfoVersion(ByVal i As Integer, ByVal j As Integer) As Byte
        Get
            Return OInfo(i, j).IDVersion
        End Get
        Set(ByVal value As Byte)
            OInfo(i, j).IDVersion = value
        End Set
    End Property
    Public Shared ReadOnly Property DFOUTInfoTOut(ByVal i As Integer, ByVal j As Integer) As Byte
        Get
            Return OInfo(i, j).TOut
        End Get
    End Property
    ''' <summary>
    ''' An entry whose Dep array is Nothing reads as 0 for every k instead of throwing; when Dep
    ''' exists, k must lie within its bounds.
    ''' </summary>
    Public Shared ReadOnly Property DFOUTInfoDep(ByVal i As Integer, ByVal j As Integer, ByVal k As Integer) As Byte
        Get
            If OInfo(i, j).Dep Is Nothing Then
                Return 0
            Else
                Return OInfo(i, j).Dep(k)
            End If
        End Get
    End Property

    Public Shared Property DFVInfo(ByVal i As Integer, ByVal j As Integer) As Boolean
        Get
            Return VInfo(i, j)
        End Get
        Set(ByVal value As Boolean)
            VInfo(i, j) = value
        End Set
    End Property
    Public Shared Property INType(ByVal i As Integer) As Byte
        Get
            Return DFINType(i)
        End Get
        Set(ByVal value As Byte)
            DFINType(i) = value
        End Set
    End Property
    Public Shared Property OUTType(ByVal i As Integer) As Byte
        Get
            Return DFOUTType(i)
        End Get
        Set(ByVal value As Byte)
            DFOUTType(i) = value
        End Set
    End Property
    ''' <summary>
    ''' The flag is only stored here; this property does not decide how errors are reported.
    ''' </summary>
    Public Shared Property ShowEquInError() As Boolean
        Get
            Return ShowEqu
        End Get
        Set(ByVal value As Boolean)
            ShowEqu = value
        End Set
    End Property
    ''' <summary>
    ''' Scans row a across the second dimension and stops at the first True. A row that is True only
    ''' in its last column still returns True after the full scan, and an all-False row returns
    ''' False.
    ''' </summary>
    Public Shared ReadOnly Property IsExtended(ByVal a As Integer) As Boolean
        Get
            Dim ret As Boolean = False
            For i As Integer = LBound(ExtendedNotation, 2) To UBound(ExtendedNotation, 2)
                If ExtendedNotation(a, i) Then
                    ret = True
                    Exit For
                End If
            Next

            Return ret
        End Get
    End Property
    ''' <summary>
    ''' Only column 0 of VType is consulted, whatever the other columns hold.
    ''' </summary>
    Public Shared ReadOnly Property IsVType(ByVal i As Byte) As Boolean
        Get
            Return VType(i, 0)
        End Get
    End Property
    ''' <summary>
    ''' Only the upper bounds of a and p are checked, so a too-large index returns "" while a
    ''' negative one still throws. o picks the table: 0 input, 1 output, 2 virtual, and any other
    ''' value gives "". After ClearDefineList the Define fields are Nothing, which VB's = operator
    ''' treats as equal to "".
    ''' </summary>
    Public Shared ReadOnly Property UserDefine(ByVal a As Integer, ByVal p As Integer, ByVal o As Integer) As String
        Get
            If a > UBound(Labels, 1) Then Return ""
            If p > UBound(Labels, 2) Then Return ""
            Select Case o
                Case 0
                    Return Labels(a, p).Inp.Define
                Case 1
                    Return Labels(a, p).Out.Define
                Case 2
                    Return Labels(a, p).Virt.Define
                Case Else
                    Return ""
            End Select
        End Get
    End Property
    Public Shared ReadOnly Property DFTSInfoOCfg(ByVal i As Integer) As Boolean
        Get
            Return DFTSInfo.OCfg(i)
        End Get
    End Property
    Public Shared ReadOnly Property DFTSInfoICfg(ByVal i As Integer) As Boolean
        Get
            Return DFTSInfo.ICfg(i)
        End Get
    End Property
    ''' <summary>
    ''' ClearDefineList leaves DefineCounter unchanged, so this count can still be nonzero after the
    ''' list is cleared.
    ''' </summary>
    Public Shared ReadOnly Property DefineNumber() As Integer
        Get
            Return DefineCounter
        End Get
    End Property
    Public Shared ReadOnly Property DefineID(ByVal i As Integer) As String
        Get
            Return Definitions(i).ID
        End Get
    End Property
    Public Shared ReadOnly Property Version() As String
        Get
            Dim assem As Assembly = Assembly.Load("LorvoNia")
            Dim assemName As AssemblyName = assem.GetName()
            Dim ver As System.Version = assemName.Version()
            Return ver.ToString()
        End Get
    End Property
    ''' <summary>
    ''' Language is assigned before SetLanguage runs. SetLanguage gets the name "LorvoNia" and
    ''' Nothing for its six remaining arguments.
    ''' </summary>
    Public Shared Sub ChangeLanguage(ByVal l As Byte)
        Language = l
        SetLanguage("LorvoNia", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' FilterDFCP defaults to False, so callers that omit it compile without that filter.
    ''' </summary>
    Public Shared Function Compile(ByVal EQUFileName As String, Optional ByVal FilterDFCP As Boolean = False) As String
        Return CompileFile(EQUFileName, FilterDFCP)
    End Function
    Public Shared Function CompileEquation(ByVal Equation As String, ByVal filename As String) As String
        Return CompileEqu(Equation, filename)
    End Function
    ''' <summary>
    ''' Normalises in a fixed order: CompactLine, then RemoveStuff, then upper-casing. SubstDefine
    ''' therefore always receives upper-case text.
    ''' </summary>
    Public Shared Function ConvertFromDefine(ByVal Equation As String) As String
        Equation = CompactLine(Equation)
        Equation = UCase(RemoveStuff(Equation))
        SubstDefine(Equation)
        Return Equation
    End Function
    ''' <summary>
    ''' Uses the same normalisation as ConvertFromDefine, then hands the text to SubstIO for the
    ''' opposite direction.
    ''' </summary>
    Public Shared Function ConvertToDefine(ByVal Equation As String) As String
        Equation = CompactLine(Equation)
        Equation = UCase(RemoveStuff(Equation))
        SubstIO(Equation)
        Return Equation
    End Function
    Public Shared Sub SetDefine(ByVal n As Integer, ByVal id As String, ByVal text As String)
        SetDefines(n, id, text)
    End Sub
    Public Shared Function FormatEquation(ByVal Equation As String, ByVal Comment As String) As String
        Return AlignEquation(Equation, Comment)
    End Function
    Public Shared Function GetResources() As String
        Return UpdateResources()
    End Function
    ''' <summary>
    ''' GetDefines is always called with True as its second argument from here.
    ''' </summary>
    Public Shared Function BuildDefineList(ByVal EQUFileName As String) As Boolean
        Return GetDefines(EQUFileName, True)
    End Function
    ''' <summary>
    ''' Definition IDs and texts become empty strings, while every Inp, Out and Virt label field
    ''' becomes Nothing. Both label dimensions run from LBound to UBound, so every cell is reached.
    ''' </summary>
    Public Shared Sub ClearDefineList()
        For i As Integer = LBound(Definitions) To UBound(Definitions)
            Definitions(i).ID = ""
            Definitions(i).Text = ""
        Next
        For i As Integer = LBound(Labels, 1) To UBound(Labels, 1)
            For j As Integer = LBound(Labels, 2) To UBound(Labels, 2)
                Labels(i, j).Inp.Define = Nothing
                Labels(i, j).Inp.Comment = Nothing
                Labels(i, j).Inp.Group = Nothing
                Labels(i, j).Out.Define = Nothing
                Labels(i, j).Out.Comment = Nothing
                Labels(i, j).Out.Group = Nothing
                Labels(i, j).Virt.Define = Nothing
                Labels(i, j).Virt.Comment = Nothing
                Labels(i, j).Virt.Group = Nothing
            Next
        Next
    End Sub
    Public Shared Function Decompile() As String
        Return DecompileAll()
    End Function
    Public Shared Sub FillInfo(ByVal a As Integer)
        EEPROMtoOInfo(a)
    End Sub
    Public Shared Function DecompileDFOUT(ByVal Equ() As Byte, ByVal id As Byte, ByVal j As Integer) As String
        Return DecompileDFOUTEqu(Equ, id, j)
    End Function
    ''' <summary>
    ''' Because i is a Byte, only first indices 0 to 255 of OInfo can be reached through this call.
    ''' </summary>
    Public Shared Function DecompileOInfo(ByVal i As Byte, ByVal j As Integer) As String
        Return DecompileDFOUTEqu(OInfo(i, j).Equation, OInfo(i, j).IDCode, j)
    End Function
    Public Shared Sub InitData()
        InitMaps()
    End Sub
    ''' <summary>
    ''' Returns the current value of ErrorCounter; reading it does not reset the counter.
    ''' </summary>
    Public Shared Function CompilerError() As Integer
        Return ErrorCounter
    End Function
    ''' <summary>
    ''' These three properties are write-only, so VStartAdd, VStopAdd and VPublicMode cannot be read
    ''' back through this class.
    ''' </summary>
    Public Shared WriteOnly Property PublicVStart() As Integer
        Set(ByVal value As Integer)
            VStartAdd = value
        End Set
    End Property
    Public Shared WriteOnly Property PublicVStop() As Integer
        Set(ByVal value As Integer)
            VStopAdd = value
        End Set
    End Property
    Public Shared WriteOnly Property PublicVMode() As Integer
        Set(ByVal value As Integer)
            VPublicMode = value
        End Set
    End Property
End Class
