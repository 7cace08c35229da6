' Stand-in for the GroupWise administration type library (COM, ProgID NovellGroupWareAdmin),
' which can't be had here. It works on a domain folder: domain.txt holds the domain's name on
' its first line and then a user a line as "DN,PostOffice"; nicknames.txt gets each nickname
' as "Nickname,DN,PostOffice,Domain".
Namespace AdminTypeLibrary

    <ProgId("NovellGroupWareAdmin")>
    Public Class System
        Public ConnectedDomain As Domain
        Public Users As Users
        Public Nicknames As Nicknames

        Public Sub Connect(ByVal domainPath As String)
            Dim lines As String() = File.ReadAllLines(Path.Combine(domainPath, "domain.txt"))
            ConnectedDomain = New Domain With {.Name = lines(0).Trim(), .Folder = domainPath}
            Users = New Users
            For Each line As String In lines.Skip(1)
                Dim fields As String() = line.Split(","c)
                If fields.Length = 2 Then
                    Users.Add(fields(0).Trim(), New User With {.PostOffice = New PostOffice With {.Name = fields(1).Trim()}, .Domain = ConnectedDomain})
                End If
            Next
            Nicknames = New Nicknames
        End Sub
    End Class

    Public Class Domain
        Public Name As String
        Friend Folder As String
    End Class

    Public Class PostOffice
        Friend Name As String
    End Class

    Public Class User
        Friend DN As String
        Public PostOffice As PostOffice
        Public Domain As Domain
    End Class

    Public Class Users
        Private ReadOnly byDN As New Dictionary(Of String, User)(StringComparer.OrdinalIgnoreCase)

        Friend Sub Add(ByVal dn As String, ByVal user As User)
            user.DN = dn
            byDN(dn) = user
        End Sub

        Public Function ItemByDN(ByVal dn As String) As User
            If Not byDN.ContainsKey(dn) Then Throw New Exception("User not found: " & dn)
            Return byDN(dn)
        End Function
    End Class

    Public Class Nicknames
        Public Sub Add(ByVal name As String, ByVal user As User, ByVal postOffice As PostOffice, ByVal domain As Domain)
            Dim file As String = Path.Combine(domain.Folder, "nicknames.txt")
            ' A nickname may hold commas; the DN, post office and domain are the last three fields.
            If IO.File.Exists(file) AndAlso IO.File.ReadLines(file).Select(Function(line) line.Split(","c)).Any(
                Function(f) String.Join(",", f, 0, f.Length - 3).Equals(name, StringComparison.OrdinalIgnoreCase) AndAlso f(f.Length - 2) = postOffice.Name) Then
                Throw New Exception("Nickname already exists in post office " & postOffice.Name & ": " & name)
            End If
            IO.File.AppendAllText(file, name & "," & user.DN & "," & postOffice.Name & "," & domain.Name & Environment.NewLine)
        End Sub
    End Class
End Namespace
