'===============================================================================
'   Replacement for the maker's ZenvaVex library (edtRegistryD), which can't be had.
'   Reads and stores one value under the program's registry key, Software\programID.
'===============================================================================
Imports Microsoft.Win32

Public Class edtRegistryD
    ' blnLocalMachine が True ならマシン、False なら現在のユーザーのハイブ
    Private Function mfnc_objHive(ByVal blnLocalMachine As Boolean) As RegistryKey
        Return If(blnLocalMachine, Registry.LocalMachine, Registry.CurrentUser)
    End Function

    ' 登録値取得（未登録のときは空文字）
    Public Function gfnc_strRegistry(ByVal strProgramID As String, ByVal strName As String, ByVal blnLocalMachine As Boolean) As String
        Using c_objKey As RegistryKey = mfnc_objHive(blnLocalMachine).OpenSubKey("Software\" & strProgramID)
            If c_objKey Is Nothing Then Return ""
            Return CStr(c_objKey.GetValue(strName, ""))
        End Using
    End Function

    ' 登録値設定（設定できたときは True）
    Public Function gfnc_blnSetRegistry(ByVal strProgramID As String, ByVal strName As String, ByVal strValue As String, ByVal blnLocalMachine As Boolean) As Boolean
        Try
            Using c_objKey As RegistryKey = mfnc_objHive(blnLocalMachine).CreateSubKey("Software\" & strProgramID)
                c_objKey.SetValue(strName, strValue)
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
