''' <summary>
''' Builds the storage paths for EET data under a data directory, using the prefix "PG-EET" instead
''' of "EET" when My.Settings.PlayGround is set.
''' </summary>
Public Class clsAppData
    Private _GetPath As Object
    Public ReadOnly Property GetPath As Object
        Get
            Return _GetPath
        End Get
    End Property

    Private _GetRequestPath As Object
    Public ReadOnly Property GetRequestPath As Object
        Get
            Return _GetRequestPath
        End Get
    End Property

    Sub New(ByVal p_DataDir As String, ByVal p_Datum As Date)
        Dim lcDataDir2 As String
        If My.Settings.PlayGround Then
            lcDataDir2 = "PG-EET"
        Else
            lcDataDir2 = "EET"
        End If

        ' No separator is added before the year, so p_DataDir must end with one; for example
        ' "C:\D\" in March gives the folder C:\D\EET<year>\3, with an unpadded month.
        If Not IO.Directory.Exists(p_DataDir & lcDataDir2 & p_Datum.Year.ToString & IO.Path.DirectorySeparatorChar & p_Datum.Month.ToString) Then
            IO.Directory.CreateDirectory(p_DataDir & lcDataDir2 & p_Datum.Year.ToString & IO.Path.DirectorySeparatorChar & p_Datum.Month.ToString)
        End If

        ' Only the year\month folder is created; GetPath ends with the unpadded day number, for
        ' example C:\D\EET<year>\3\5 on the fifth.
        Me._GetPath = p_DataDir & lcDataDir2 & p_Datum.Year.ToString & IO.Path.DirectorySeparatorChar & p_Datum.Month.ToString & IO.Path.DirectorySeparatorChar & p_Datum.Day.ToString
        Me._GetRequestPath = p_DataDir & lcDataDir2
    End Sub

    ''' <summary>
    ''' Sets only GetRequestPath; GetPath stays Nothing and no folder is created.
    ''' </summary>
    Sub New(ByVal p_DataDir As String)
        Dim lcDataDir2 As String
        If My.Settings.PlayGround Then
            lcDataDir2 = "PG-EET"
        Else
            lcDataDir2 = "EET"
        End If

        Me._GetRequestPath = p_DataDir & lcDataDir2
    End Sub

End Class
