' Shared helpers for the forms. They pick a label for each document kind and pass amount
' arithmetic on to MoneyMath. They read the focused or selected row from DevExpress grids and
' lookup editors and normalise decimal text typed into editors. They also open Explorer on a file,
' clean file names and test whether a directory accepts new files. The class has no fields, and
' only the file-name cleaner calls another member of it.
Imports System.IO, System.Text.RegularExpressions
Imports DevExpress.XtraEditors.Controls

Public NotInheritable Class AppUtilities


    ''' <summary>
    ''' Each of the three listed kinds gets its own label; every other kind falls through to the
    ''' default label at the end.
    ''' </summary>
    Friend Shared Function GetStatusLabel(pTipoStampa As AppConfiguration.DocumentKind) As String
        Select Case pTipoStampa
            Case AppConfiguration.DocumentKind.Fattura
                Return StringDecoder.GetString(1379113109)
            Case AppConfiguration.DocumentKind.NotaDiCredito
                Return StringDecoder.GetString(1379113186)
            Case AppConfiguration.DocumentKind.NotaDiDebito
                Return StringDecoder.GetString(1379113203)
        End Select

        Return StringDecoder.GetString(1379113174)
    End Function


    ''' <summary>
    ''' These are thin wrappers: the result and its rounding are whatever MoneyMath returns for the
    ''' same two arguments.
    ''' </summary>
    Friend Shared Function AddAmounts(ByRef pD As Decimal, pToCut As Decimal) As Decimal
        Return MoneyMath.AddPercentRounded(pD, pToCut)

    End Function

    Friend Shared Function SubtractAmounts(ByRef pD As Decimal, pToCut As Decimal) As Decimal
        Return MoneyMath.GrossFromNetRounded(pD, pToCut)

    End Function


    Friend Shared Function GetFocusedRowValue(Of T)(ByRef o As DevExpress.XtraGrid.Views.Grid.GridView) As T
        ' GetRow returns Object, and it is converted to T on return, so T must match the row type
        ' bound to the view.
        Return o.GetRow(o.FocusedRowHandle)
    End Function

    Friend Shared Function GetFocusedBandedRowValue(Of T)(ByRef o As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView) As T
        Return o.GetRow(o.FocusedRowHandle)
    End Function

    Friend Shared Function GetGridLookUpValue(Of T)(ByRef o As DevExpress.XtraEditors.GridLookUpEdit) As T
        ' EditValue is used as the key, and the matching row from the bound source is cast to T.
        Return CType(o.Properties.GetRowByKeyValue(o.EditValue), T)
    End Function

    Friend Shared Function GetLookUpValue(Of T)(ByRef o As DevExpress.XtraEditors.LookUpEdit) As T
        Return CType(o.Properties.GetDataSourceRowByKeyValue(o.EditValue), T)
    End Function

    ''' <summary>
    ''' Null, DBNull and blank values are left unhandled for the editor's default conversion.
    ''' Handled is set only when the text parses; text that does not parse is left to the editor's
    ''' own parsing too.
    ''' </summary>
    Friend Shared Sub NormalizeDecimalEdit(ByVal a As ConvertEditValueEventArgs)
        ' Appending String.Empty turns Nothing or DBNull into empty text, so only non-blank input
        ' goes on to parsing.
        If a.Value Is Nothing Or a.Value Is DBNull.Value Or
        String.IsNullOrWhiteSpace(a.Value & String.Empty) Then Return
        Dim sstr As String = a.Value.ToString
        ' Before parsing, the separator is repaired. If the text lacks the culture's separator and
        ' that separator equals the fixed string, one other fixed character is turned into it. If
        ' the separator is present, each occurrence of the fixed string is replaced by it.
        If Not sstr.Contains(AppConfiguration.GetDecimalSeparator) Then
            If AppConfiguration.GetDecimalSeparator = StringDecoder.GetString(1379113013) Then
                sstr = sstr.Replace(StringDecoder.GetString(1379135341), AppConfiguration.GetDecimalSeparator)
            End If
        Else
            sstr = sstr.Replace(StringDecoder.GetString(1379113013), AppConfiguration.GetDecimalSeparator)
        End If

        ' Currency style accepts thousands separators and a currency symbol under the current
        ' culture. Text that is not a number is left to the editor's own parsing.
        Dim parsed As Decimal
        If Not Decimal.TryParse(sstr, System.Globalization.NumberStyles.Currency, Globalization.CultureInfo.CurrentCulture, parsed) Then Return
        ' Writing back the parsed Decimal and setting Handled keeps the editor from converting the
        ' raw text itself.
        a.Value = parsed
        a.Handled = True
    End Sub

    Friend Shared Function CreateEmailRegex() As Regex
        ' A new compiled Regex is built on every call, so callers that match often should keep the
        ' instance.
        Return New Regex(StringDecoder.GetString(1379113021), RegexOptions.Compiled)

    End Function

    Friend Shared Sub OpenPathInExplorer(ByVal sFile As String, ByVal bShowFile As Boolean)
        Try

            ' True runs a shell command with the path appended. False starts a process on the
            ' folder that Path.GetDirectoryName returns. Exceptions from either branch are caught
            ' and dropped.
            If bShowFile Then
                Shell(StringDecoder.GetString(1379113951) & sFile, AppWinStyle.NormalFocus, False)
            Else
                Process.Start(StringDecoder.GetString(1379113783), StringDecoder.GetString(1379113736) & System.IO.Path.GetDirectoryName(sFile))

            End If
        Catch exc As Exception
        End Try
    End Sub


    Private Shared Function ContainsAnyChar(ByVal taht As String, ByVal filter As String) As Boolean

        ' Returns True at the first character of filter found in taht. An empty string on either
        ' side gives False.
        If taht = String.Empty Then Return False
        If filter = String.Empty Then Return False
        For i As Integer = 0 To filter.Length - 1
            If taht.Contains(filter(i)) Then Return True
        Next i
        Return False
    End Function

    Private Function ContainsAnyCharOf(ByVal taht As String, ByVal filter() As Char) As Boolean

        If taht = String.Empty Then Return False
        If New String(filter) = String.Empty Then Return False
        For i As Integer = 0 To filter.Length - 1
            If taht.Contains(filter(i)) Then Return True
        Next i
        Return False
    End Function


    ''' <summary>
    ''' Trims the text and removes one fixed string. Then each invalid file-name character becomes a
    ''' fixed replacement and each invalid path character becomes defa. The containment checks only
    ''' skip loops that would change nothing.
    ''' </summary>
    Private Function SanitizeFileName(ByVal s As String, ByVal defa As Char) As Object
        Dim str As String = s.Trim()
        str = str.Replace(StringDecoder.GetString(1379135341), String.Empty)

        Dim lower As Char
        Dim upper As Char

        If (ContainsAnyCharOf(str, Path.GetInvalidFileNameChars)) Then
            For Each lower In Path.GetInvalidFileNameChars
                str = str.Replace(lower.ToString, StringDecoder.GetString(1379113746))
            Next
        End If

        If (ContainsAnyCharOf(str, Path.GetInvalidPathChars)) Then
            For Each upper In Path.GetInvalidPathChars
                str = str.Replace(upper.ToString, defa)
            Next
        End If

        Return str
    End Function

    ''' <summary>
    ''' Controlla che la directory possa essere scritta dal processo corrente
    ''' </summary>
    Public Shared Function IsDirectoryWritable(ByVal path As String) As Boolean

        ' Supply file name for temporary test file
        Dim sFile As String = System.Guid.NewGuid().ToString()

        ' Concatenate path with file name
        Dim filePath As String = System.IO.Path.Combine(path, sFile)

        ' Create the file and write arbitrary text to it
        Try
            Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(filePath, False)
                writer.WriteLine(StringDecoder.GetString(1379113754))
                writer.Flush()
                writer.Close()
            End Using

            ' Try to delete it
            Try
                ' Errors while deleting are ignored: once the write succeeded, the directory
                ' counts as writable even if the test file remains.
                My.Computer.FileSystem.DeleteFile(filePath, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            Catch exc As Exception
            End Try

            ' Return value
            Return True

        Catch exc As Exception
            ' Any failure to create or write the file, such as a missing folder or denied access,
            ' gives False.
            Return False
        End Try

    End Function


End Class
