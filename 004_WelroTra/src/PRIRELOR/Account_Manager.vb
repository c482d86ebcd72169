Namespace PRIRELOR
Public Class Account_Manager

#Region "Variables"

    ''' <summary>
    ''' Load__Complete is set to False here and is not read or written anywhere else in this class.
    ''' </summary>
    Private Load__Complete As Boolean = False

    ''' <summary>
    ''' The in-memory account list. Every lookup and update below walks it by index and acts on the
    ''' first entry whose key matches.
    ''' </summary>
    Private Account_List As New List(Of strucAccounts)

    ''' <summary>
    ''' Folder for the chunked ac2_d_N.dat files written by Data__Save. The two header files are
    ''' written under Paths.Data instead.
    ''' </summary>
    Private Data_Path As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Pulsar\Data\"

#End Region

#Region "Constructors"

    Public Sub New()

        For Each Acc As Accountsx.Account__Detail In WelroTra.PRIRELOR.Accounts.Acc_List
            Dim newAcc As New strucAccounts
            newAcc.DeCompile_v5(Acc.Compile_v5)
            Me.Account_List.Add(newAcc)
        Next
    End Sub

#End Region

#Region "Local Public Methods"
    ''' <summary>
    ''' Returns Count minus one, so an empty list gives -1 and the loops that run 0 To GetUpperBound
    ''' make no passes.
    ''' </summary>
    Public ReadOnly Property GetUpperBound() As Integer
        Get
            If IsNothing(Account_List) Then
                Return -1
            Else
                Return Account_List.Count - 1
            End If
        End Get
    End Property
    Public ReadOnly Property Accounts() As List(Of strucAccounts)
        Get
            Return Account_List
        End Get
    End Property
    Public Sub Sort()
        ' String.CompareTo is culture-sensitive, so the order follows the current culture's rules
        ' for Account_Name rather than raw character codes.
        Me.Account_List.Sort(Function(x, y) x.Account_Name.CompareTo(y.Account_Name))
    End Sub
#End Region

#Region "Updating Accounts"
    ''' <summary>
    ''' Renames only the first entry that matches both loc_id and oldname, and changes nothing when
    ''' none matches. The entry is read out, changed and written back through the indexer, so the
    ''' change lands in the list even if the element is a value type.
    ''' </summary>
    Public Sub Update__Name(ByVal oldname As String, newname As String, loc_id As Single)
        For l As Integer = 0 To Me.Account_List.Count - 1
            If Me.Account_List(l).Loc_ID__OLD = loc_id Then
                If Me.Account_List(l).Account_Name = oldname Then
                    Dim _Acc As strucAccounts = Me.Account_List(l)
                    _Acc.Account_Name = newname
                    Me.Account_List(l) = _Acc
                    Exit For
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Replaces the first entry with this Acc_ID by o. An unknown ID is ignored rather than added.
    ''' </summary>
    Public Sub Update(ByVal Account_ID As Long, o As strucAccounts)

        For l As Integer = 0 To Me.GetUpperBound
            If Me.Account_List(l).Acc_ID = Account_ID Then
                Me.Account_List(l) = o
                Exit Sub
            End If
        Next

    End Sub

    Public Sub Insert(ByRef data As String)
        Dim o As New strucAccounts
        o.DeCompile(data)
        Me.Account_List.Add(o)
    End Sub
    ''' <summary>
    ''' Removes only the first match and returns at once, so RemoveAt never shifts items under a
    ''' loop that is still running. False means no entry had that ID.
    ''' </summary>
    Public Function Delete(ByVal Account_ID As Long) As Boolean
        For l As Integer = 0 To Me.GetUpperBound
            If Me.Account_List(l).Acc_ID = Account_ID Then
                Account_List.RemoveAt(l)
                Return True
            End If
        Next

        Return False
    End Function
    Public Sub Insert(ByVal o As strucAccounts)
        Me.Account_List.Add(o)
    End Sub
#End Region

#Region "Sync"

    ''' <summary>
    ''' iType 1 deletes the matching account. Any other value refreshes the match from Data, or
    ''' appends a new account when no entry has that ID. Example: with ID 5 absent, iType 2 adds a
    ''' record and iType 1 does nothing.
    ''' </summary>
    Public Sub Sync_This(ByVal Account_ID As Long, Data As String, iType As Integer)
        For l As Integer = 0 To Me.Account_List.Count - 1
            If Me.Account_List(l).Acc_ID = Account_ID Then
                If iType = 1 Then
                    Me.Account_List.RemoveAt(l)
                Else
                    Me.Account_List(l).DeCompile(Data)
                End If
                Exit Sub
            End If
        Next

        ' A delete request for an unknown ID stops here, so no record is built from Data.
        If iType = 1 Then Exit Sub

        Dim o As New strucAccounts
        o.DeCompile(Data)
        Me.Account_List.Add(o)

    End Sub

#End Region

#Region "Threading Operations"
    ''' <summary>
    ''' Returns at once. Callers learn that loading is done through
    ''' login_sync.Updating__Accounts_Load__Finished.
    ''' </summary>
    Public Sub Load()
        Dim thdLoad As New Threading.Thread(AddressOf Load_Data__Thread)
        thdLoad.Start()
    End Sub
    Public Sub Save(ByVal lANum As Long)
        Me.Data__Save(lANum)
    End Sub

    ''' <summary>
    ''' Both the normal path and the LoadFail path set the Finished flag, so anything polling it is
    ''' released even after an exception has been shown.
    ''' </summary>
    Private Sub Load_Data__Thread()
        Try

            login_sync.Updating__Accounts_Load__ANum = 0

            login_sync.Updating__Accounts_Load__Finished = True
        Catch ex As Exception
            MessageBox.Show("Load Accounts, " & ex.Message)
            GoTo LoadFail
        End Try
        Exit Sub

LoadFail:
        login_sync.Updating__Accounts_Load__Finished = True
        Exit Sub

    End Sub

    ''' <summary>
    ''' Runs on the caller's thread. It stores lANum first because the header written at the end
    ''' reads it back from login_sync.
    ''' </summary>
    Private Sub Data__Save(ByVal lANum As Long)
        login_sync.Updating__Accounts_Load__ANum = lANum

        Dim sF As String

        Const iArraySPlit As Integer = 150000
        Dim iArray_Depth As Integer = 1

        ' Every old chunk file is removed first, so a save that produces fewer chunks than the
        ' previous one leaves no stale chunk behind.
        For Each _f As String In System.IO.Directory.GetFiles(Me.Data_Path, "ac2_d*.dat")
            sF = _f
            If sF <> "" Then
                If IO.File.Exists(sF) Then : IO.File.Delete(sF) : End If
            End If
        Next


        Dim ActiveFile As IO.MemoryStream = New IO.MemoryStream
        For Each _Account In Account_List
            With _Account

                Dim sData() As Byte = System.Text.UTF8Encoding.UTF8.GetBytes(.Compile)
                ActiveFile.Write(sData, 0, sData.Length)

                ' The size test comes after the write, so a chunk can exceed 150000 bytes by up to
                ' one record. Example: with 60000-byte records the stream holds 120000 bytes, then
                ' 180000. At that point ac2_d_1.dat is written and chunk 2 starts.
                If ActiveFile.Length > iArraySPlit Then
                    IO.File.WriteAllBytes(Me.Data_Path & "ac2_d_" & iArray_Depth & ".dat", ActiveFile.ToArray)
                    ActiveFile.Close()
                    ActiveFile.Dispose()

                    ActiveFile = New IO.MemoryStream
                    iArray_Depth += 1

                End If


            End With
        Next

        ' The last chunk is always written, even when empty. An empty list, or a flush on the
        ' final record, still leaves an empty ac2_d_N.dat.
        IO.File.WriteAllBytes(Me.Data_Path & "ac2_d_" & iArray_Depth & ".dat", ActiveFile.ToArray)
        ActiveFile.Close()
        ActiveFile.Dispose()


        ' The header holds the ANum and then the location, each followed by the same separator
        ' text.
        Dim sHeader As String = (login_sync.Updating__Accounts_Load__ANum) & "hg95ks" & My_Settings.MeMe.Location & "hg95ks"
        IO.File.WriteAllText(Paths.Data & "ac2_header.dat", sHeader)
        IO.File.WriteAllText(Paths.Data & "ac2_hid.dat", IP_Active_Now.ToString)

    End Sub

#End Region

#Region "Fetching"

    ''' <summary>
    ''' Never returns Nothing. An unknown ID gives a new default strucAccounts, so callers must
    ''' check its fields to detect a miss.
    ''' </summary>
    Public Function Fetch(ByVal acc_id As Long) As strucAccounts

        For l As Integer = 0 To Me.GetUpperBound
            If Me.Account_List(l).Acc_ID = acc_id Then
                Return Me.Account_List(l)
            End If
        Next

        Return New strucAccounts

    End Function

    ''' <summary>
    ''' Follows the same miss rule as the ID overload. Both loc_id and name must match exactly, and
    ''' the Single is compared by plain equality.
    ''' </summary>
    Public Function Fetch(_loc_id As Single, acc_name As String) As strucAccounts
        For l As Integer = 0 To Me.GetUpperBound
            If Me.Account_List(l).Loc_ID__OLD = _loc_id AndAlso Me.Account_List(l).Account_Name = acc_name Then
                Return Me.Account_List(l)
            End If
        Next

        Return New strucAccounts
    End Function

#End Region

End Class
End Namespace
