Imports System.Management
Imports System.Security.Cryptography
Imports System.Text

Public Class MachineInfo

    ''' <summary>
    ''' Joins three WMI hardware values and the Windows MachineGuid with "|" and hashes the result;
    ''' a value that cannot be read counts as an empty string, so an ID is always produced, but it
    ''' changes if that value becomes readable later.
    ''' </summary>
    Public Shared Function GetMachineId() As String

        Dim rawId As String = ""

        rawId = rawId & GetWmiValue("Win32_ComputerSystemProduct", "UUID") & "|"
        rawId = rawId & GetWmiValue("Win32_BaseBoard", "SerialNumber") & "|"
        rawId = rawId & GetWmiValue("Win32_BIOS", "SerialNumber") & "|"
        rawId = rawId & GetWindowsMachineGuid()

        Return ComputeSha256(rawId)

    End Function

    ''' <summary>
    ''' Returns the trimmed value of the first instance that has a non-null value, and an empty
    ''' string when none is found or the query fails.
    ''' </summary>
    Private Shared Function GetWmiValue(className As String, propertyName As String) As String

        Try

            Using searcher As New ManagementObjectSearcher("SELECT " & propertyName & " FROM " & className)

                For Each queryObj As ManagementObject In searcher.Get()

                    Dim value = queryObj(propertyName)

                    If value IsNot Nothing Then
                        Return value.ToString().Trim()
                    End If

                Next

            End Using

        Catch
        End Try

        Return ""

    End Function

    Private Shared Function GetWindowsMachineGuid() As String

        Try

            ' Returns the MachineGuid value kept under the local machine's Cryptography registry
            ' key, or an empty string when it is absent or cannot be read.
            Using key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Cryptography")

                If key IsNot Nothing Then

                    Dim value = key.GetValue("MachineGuid")

                    If value IsNot Nothing Then
                        Return value.ToString()
                    End If

                End If

            End Using

        Catch
        End Try

        Return ""

    End Function

    Private Shared Function ComputeSha256(value As String) As String

        Using sha As SHA256 = SHA256.Create()

            Dim bytes = Encoding.UTF8.GetBytes(value)

            Dim hash = sha.ComputeHash(bytes)

            ' BitConverter produces "AB-CD-…"; removing the hyphens leaves 64 uppercase hex
            ' characters, the form NormalizeMachineId accepts.
            Return BitConverter.ToString(hash).Replace("-", "")

        End Using

    End Function

End Class
