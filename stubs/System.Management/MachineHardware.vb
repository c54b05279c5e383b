' The WMI instances the program queries, answered from what this Linux machine exposes, the same on every run:
' - Win32_LogicalDisk: the disk that holds the program's folder, as "C:" (a path asked for as "/:", the first character
'   of a Unix path taken as its drive letter, names it too). VolumeSerialNumber: the first 8 hex digits of its file
'   system's UUID from blkid's cache (/run/blkid/blkid.tab).
' - Win32_DiskPartition and Win32_DiskDrive: the block device of that file system and the disk it lies on
'   (/proc/self/mountinfo, /sys/dev/block, /sys/class/block); Win32_PhysicalMedia: that disk's SerialNumber
'   (/sys/class/block/DISK/serial, device/serial or device/vpd_pg80).
' - Win32_BaseBoard and Win32_BIOS: SerialNumber from /sys/class/dmi/id (board_serial, product_serial);
'   Win32_ComputerSystemProduct: UUID from /sys/class/dmi/id/product_uuid, else /etc/machine-id.
' Where a file is missing or unreadable (a container, no root rights), the value is derived from this machine's id
' (/etc/machine-id, else its host name) and what is named, by SHA-256, so it stays the same on this machine.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.Text.RegularExpressions

Namespace System.Management

    Friend NotInheritable Class MachineHardware

        Private Shared _classes As Dictionary(Of String, List(Of ManagementObject))
        Private Shared _machineId As String

        Friend Shared Function Instances(className As String) As List(Of ManagementObject)
            If _classes Is Nothing Then _classes = Read()
            Dim list As List(Of ManagementObject) = Nothing
            If Not _classes.TryGetValue(className, list) Then Throw New ManagementException("Invalid class")
            Return list
        End Function

        Friend Shared Function Find(className As String, key As String, value As String) As ManagementObject
            If value = "/:" AndAlso String.Equals(className, "Win32_LogicalDisk", StringComparison.OrdinalIgnoreCase) Then value = "C:"
            For Each o In Instances(className)
                Dim p As PropertyData = Nothing
                Try
                    p = o.Properties(key)
                Catch ex As ManagementException
                    Return Nothing
                End Try
                If String.Equals(CStr(p.Value), value, StringComparison.OrdinalIgnoreCase) Then Return o
            Next
            Return Nothing
        End Function

        Private Shared Function Read() As Dictionary(Of String, List(Of ManagementObject))
            _machineId = FirstOf(ReadLine("/etc/machine-id"), ReadLine("/var/lib/dbus/machine-id"), Environment.MachineName)

            ' The mount holding the program's folder: the longest mount point the folder lies under.
            Dim folder = AppDomain.CurrentDomain.BaseDirectory, mountPoint = "", devNumber = "", fsType = "", source = ""
            Try
                For Each line In File.ReadAllLines("/proc/self/mountinfo")
                    Dim f = line.Split(" "c), tail = line.Substring(line.IndexOf(" - ") + 3).Split(" "c)
                    Dim m = f(4).TrimEnd("/"c) & "/"
                    If folder.StartsWith(m) AndAlso m.Length > mountPoint.Length Then
                        mountPoint = m : devNumber = f(2) : fsType = tail(0) : source = tail(1)
                    End If
                Next
            Catch ex As Exception
            End Try

            Dim part = FirstOf(Regex.Match(ReadAll("/sys/dev/block/" & devNumber & "/uevent"), "DEVNAME=(\S+)").Groups(1).Value, Path.GetFileName(source))
            Dim disk = part
            If File.Exists("/sys/class/block/" & part & "/partition") Then
                For Each d In Directory.GetDirectories("/sys/class/block")
                    If Directory.Exists(Path.Combine(d, part)) Then disk = Path.GetFileName(d)
                Next
            End If

            Dim pg80 = ""
            Try
                pg80 = Encoding.ASCII.GetString(File.ReadAllBytes("/sys/class/block/" & disk & "/device/vpd_pg80")).Substring(4)
            Catch ex As Exception
            End Try
            Dim diskSerial = FirstOf(ReadLine("/sys/class/block/" & disk & "/serial"), ReadLine("/sys/class/block/" & disk & "/device/serial"),
                                     pg80.Trim(ControlChars.NullChar, " "c), Derived("disk " & disk, 20))

            Dim uuid = Regex.Match(ReadAll("/run/blkid/blkid.tab"), "<device [^>]*\sUUID=""([0-9A-Fa-f-]+)""[^>]*>" & Regex.Escape(source) & "<").Groups(1).Value
            Dim volumeSerial = Derived("volume " & source & " " & fsType, 8)
            If uuid.Length >= 8 Then volumeSerial = uuid.Replace("-", "").Substring(0, 8).ToUpperInvariant()

            Dim logical As New ManagementObject("Win32_LogicalDisk", "DeviceID", "C:", "VolumeSerialNumber", volumeSerial)
            Dim partition As New ManagementObject("Win32_DiskPartition", "DeviceID", "/dev/" & part)
            Dim drive As New ManagementObject("Win32_DiskDrive", "DeviceID", "/dev/" & disk)
            Dim media As New ManagementObject("Win32_PhysicalMedia", "Tag", "/dev/" & disk, "SerialNumber", diskSerial)
            logical.Relate(partition)
            partition.Relate(drive)
            drive.Relate(media)

            Dim id = _machineId.Replace("-", "")
            Dim productUuid = FirstOf(ReadLine("/sys/class/dmi/id/product_uuid").ToUpperInvariant(),
                                      If(Regex.IsMatch(id, "^[0-9a-fA-F]{32}$"), Regex.Replace(id.ToUpperInvariant(), "^(.{8})(.{4})(.{4})(.{4})(.{12})$", "$1-$2-$3-$4-$5"), ""),
                                      Derived("product", 32))

            Dim classes As New Dictionary(Of String, List(Of ManagementObject))(StringComparer.OrdinalIgnoreCase)
            classes("Win32_LogicalDisk") = New List(Of ManagementObject) From {logical}
            classes("Win32_DiskPartition") = New List(Of ManagementObject) From {partition}
            classes("Win32_DiskDrive") = New List(Of ManagementObject) From {drive}
            classes("Win32_PhysicalMedia") = New List(Of ManagementObject) From {media}
            classes("Win32_BaseBoard") = New List(Of ManagementObject) From {
                New ManagementObject("Win32_BaseBoard", "SerialNumber", FirstOf(ReadLine("/sys/class/dmi/id/board_serial"), Derived("board", 20)))}
            classes("Win32_BIOS") = New List(Of ManagementObject) From {
                New ManagementObject("Win32_BIOS", "SerialNumber", FirstOf(ReadLine("/sys/class/dmi/id/product_serial"), Derived("bios", 20)))}
            classes("Win32_ComputerSystemProduct") = New List(Of ManagementObject) From {
                New ManagementObject("Win32_ComputerSystemProduct", "UUID", productUuid)}
            Return classes
        End Function

        ' The first hex digits of SHA-256 over this machine's id and what the value is for.
        Private Shared Function Derived(what As String, digits As Integer) As String
            Using sha = SHA256.Create()
                Dim hash = sha.ComputeHash(Encoding.UTF8.GetBytes(_machineId & "|" & what))
                Return BitConverter.ToString(hash).Replace("-", "").Substring(0, digits)
            End Using
        End Function

        Private Shared Function FirstOf(ParamArray values As String()) As String
            For Each v In values
                If Not String.IsNullOrEmpty(v) Then Return v
            Next
            Return ""
        End Function

        Private Shared Function ReadAll(path As String) As String
            Try
                Return File.ReadAllText(path)
            Catch ex As Exception
                Return ""
            End Try
        End Function

        Private Shared Function ReadLine(path As String) As String
            Dim text = ReadAll(path).Trim()
            Dim nl = text.IndexOf(ControlChars.Lf)
            Return If(nl >= 0, text.Substring(0, nl), text).Trim()
        End Function

    End Class

End Namespace
