' Holds string, byte-array and flag settings for one simulator entry, plus shared state: a
' selected instance in Sim and a list of entries in Sim_List. The helper methods turn stored
' values into text. A zero-terminated byte array becomes a pilot name, the shared instance's
' callsign bytes become a callsign, and the simulator string with update and patch values becomes
' a dotted version number. The callsign and version methods test this instance's Sim_Selected
' against its own Reg_FalconBMS_Simulator but read callsign, update and patch from the shared Sim,
' so those values must be set on Sim before the calls.
Imports Microsoft.Win32

Public Class RegBMS
    Public Shared Current_Sim_Selected As String

    ''' <summary>
    ''' Shared instance whose callsign bytes, update and patch values the callsign and version
    ''' methods read, whichever instance they are called on.
    ''' </summary>
    Public Shared Sim As New RegBMS

    ''' <summary>
    ''' Shared list of entries. The callsign method returns Nothing when it is empty, and both loops
    ''' repeat their per-instance test once per entry, giving the same result each time.
    ''' </summary>
    Public Shared Sim_List As New List(Of RegBMS)

    Private _Reg_FalconBMS_Simulator As String

    Public Property Reg_FalconBMS_Simulator As String
        Get
            Return _Reg_FalconBMS_Simulator
        End Get
        Set(value As String)
            _Reg_FalconBMS_Simulator = value
        End Set
    End Property

    Private _Reg_FalconBMS_baseDir As String

    Public Property Reg_FalconBMS_baseDir As String
        Get
            Return _Reg_FalconBMS_baseDir
        End Get
        Set(value As String)
            _Reg_FalconBMS_baseDir = value
        End Set
    End Property

    Private _Reg_FalconBMS_curPatch As String

    Public Property Reg_FalconBMS_curPatch As String
        Get
            Return _Reg_FalconBMS_curPatch
        End Get
        Set(value As String)
            _Reg_FalconBMS_curPatch = value
        End Set
    End Property

    Private _Reg_FalconBMS_curTheater As String

    Public Property Reg_FalconBMS_curTheater As String
        Get
            Return _Reg_FalconBMS_curTheater
        End Get
        Set(value As String)
            _Reg_FalconBMS_curTheater = value
        End Set
    End Property

    Private _Reg_FalconBMS_curUpdate As String

    Public Property Reg_FalconBMS_curUpdate As String
        Get
            Return _Reg_FalconBMS_curUpdate
        End Get
        Set(value As String)
            _Reg_FalconBMS_curUpdate = value
        End Set
    End Property

    ''' <summary>
    ''' Raw callsign bytes, decoded into Reg_FalconBMS_PilotCallsignStr by REG_GetFalconBMS_Callsign
    ''' on the shared instance.
    ''' </summary>
    Private _Reg_FalconBMS_PilotCallsign() As Byte

    Public Property Reg_FalconBMS_PilotCallsign() As Byte()
        Get
            Return _Reg_FalconBMS_PilotCallsign
        End Get
        Set(value As Byte())
            _Reg_FalconBMS_PilotCallsign = value
        End Set
    End Property

    Private _Reg_FalconBMS_PilotCallsignStr As String

    Public Property Reg_FalconBMS_PilotCallsignStr As String
        Get
            Return _Reg_FalconBMS_PilotCallsignStr
        End Get
        Set(value As String)
            _Reg_FalconBMS_PilotCallsignStr = value
        End Set
    End Property

    Private _Reg_FalconBMS_PilotName() As Byte

    Public Property Reg_FalconBMS_PilotName() As Byte()
        Get
            Return _Reg_FalconBMS_PilotName
        End Get
        Set(value As Byte())
            _Reg_FalconBMS_PilotName = value
        End Set
    End Property

    Private _Reg_FalconBMS_PilotNameStr As String

    Public Property Reg_FalconBMS_PilotNameStr As String
        Get
            Return _Reg_FalconBMS_PilotNameStr
        End Get
        Set(value As String)
            _Reg_FalconBMS_PilotNameStr = value
        End Set
    End Property

    Private _Reg_FalconBMS_Key As String

    Public Property Reg_FalconBMS_Key As String
        Get
            Return _Reg_FalconBMS_Key
        End Get
        Set(value As String)
            _Reg_FalconBMS_Key = value
        End Set
    End Property

    Private _Sim_BuildNo As String

    Public Property Sim_BuildNo As String
        Get
            Return _Sim_BuildNo
        End Get
        Set(value As String)
            _Sim_BuildNo = value
        End Set
    End Property

    Private _Sim_ExeExist As Boolean

    Public Property Sim_ExeExist As Boolean
        Get
            Return _Sim_ExeExist
        End Get
        Set(value As Boolean)
            _Sim_ExeExist = value
        End Set
    End Property

    Private _Sim_Selected As String

    Public Property Sim_Selected As String
        Get
            Return _Sim_Selected
        End Get
        Set(value As String)
            _Sim_Selected = value
        End Set
    End Property

    ''' <summary>
    ''' Builds a string from the bytes up to the first zero byte. Once the flag is set, later bytes
    ''' are skipped although the loop keeps running. For 65,66,0,67 it returns "AB". If the first
    ''' byte is zero, the result stays Nothing rather than an empty string.
    ''' </summary>
    Friend Function REG_GetFalconBMS_PilotName(PilotNameDataByteArray() As Byte) As String
        Dim flag As Boolean = False
        Dim ret As String = Nothing

        For i As Integer = LBound(PilotNameDataByteArray) To UBound(PilotNameDataByteArray)
            If flag = False Then
                If Chr(PilotNameDataByteArray(i)) <> Chr(0) Then
                    ret = ret + Chr(PilotNameDataByteArray(i))

                Else
                    flag = True
                End If
            End If
        Next

        Return ret
    End Function

    ''' <summary>
    ''' When this instance's Sim_Selected matches its simulator string, decodes the shared Sim's
    ''' callsign bytes as UTF-8, removes every NUL character and caches the text on Sim. Unlike the
    ''' pilot name method, bytes after a zero are kept, so "AB",0,"C" gives "ABC". Returns Nothing
    ''' on an empty list, a mismatch or missing bytes. Decoding errors are caught and only written
    ''' to the console.
    ''' </summary>
    Friend Function REG_GetFalconBMS_Callsign() As String
        Dim ret As String = Nothing

        If Sim_List.Count > 0 Then
            For Each itm In Sim_List
                If Sim_Selected = Reg_FalconBMS_Simulator Then

                    If Sim.Reg_FalconBMS_PilotCallsign IsNot Nothing Then
                        Try
                            ret = System.Text.Encoding.UTF8.GetString(Sim.Reg_FalconBMS_PilotCallsign).Replace(Chr(0), "")
                            Sim.Reg_FalconBMS_PilotCallsignStr = ret
                        Catch ex As Exception
                            Console.WriteLine("Callsign is nothing")
                        End Try
                    End If

                End If
            Next
        End If

        Return ret
    End Function
    ''' <summary>
    ''' Takes the third space-separated word of the simulator string, so "A B 4.37" gives "4.37".
    ''' Fewer than three words, or a mismatched selection, leaves Nothing.
    ''' </summary>
    Private Function CFG_GetFalconBMSVersion_OneDot() As String
        Dim ver As String = Nothing

        If Sim_List IsNot Nothing Then
            For Each itm In Sim_List
                If Sim_Selected = Reg_FalconBMS_Simulator Then
                    Dim ary As Array = Split(Reg_FalconBMS_Simulator, " ")
                    If ary.Length >= 3 Then
                        ver = ary(2) 'this gets the dot point
                    End If
                End If
            Next
        End If

        Return ver
    End Function
    ''' <summary>
    ''' Appends the shared Sim's patch, so "4.37" with patch "1" gives "4.37.1". Nothing from the
    ''' one-dot step passes straight through as Nothing.
    ''' </summary>
    Private Function CFG_GetFalcon_BMS_VersionTwoDots() As String
        Dim vOneDot As String
        Dim vTwoDots As String = Nothing
        vOneDot = CFG_GetFalconBMSVersion_OneDot()
        If vOneDot IsNot Nothing Then
            vTwoDots = vOneDot + "." + Sim.Reg_FalconBMS_curPatch
        End If

        Return vTwoDots
    End Function
    Friend Function CFG_GetFalcon_BMS_CurVersionThreeDots() As String
        Dim vOneDot As String
        Dim vThreeDots As String = Nothing
        vOneDot = CFG_GetFalconBMSVersion_OneDot()
        If vOneDot IsNot Nothing Then
            vThreeDots = vOneDot + "." + Sim.Reg_FalconBMS_curUpdate + "." + Sim.Reg_FalconBMS_curPatch
        End If

        Return vThreeDots
    End Function
End Class
