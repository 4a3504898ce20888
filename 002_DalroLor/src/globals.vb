''' <summary>
''' Holds the program-wide state that forms share: account and category lists, cancel and edit
''' flags, default settings, registration details and the current repeat pattern. It also turns that
''' pattern into a string and opens links. setpatternstring reads rp, so rp must be set before a
''' pattern string is wanted.
''' </summary>
Module loader
    Public accountlist As ArrayList
    Public datachanged As Boolean = False
    Public enablesync As Boolean = False

    ' These are used when processing repeating items
    Public storelist As ArrayList
    Public itemforlist As ArrayList
    Public expensecategory As ArrayList
    Public incomecategory As ArrayList
    Public shopcategory As ArrayList
    Public incomemethod As ArrayList
    Public incomepattern As ArrayList
    Public Payment_Method As ArrayList
    Public Payment_Pattern As ArrayList

    Public rp As repeatpattern

    Public repeatcanceled As Boolean = False ' did the user cancel the repeat pattern
    Public repeatstring As String = ""

    Public noprofiles As Boolean = False
    Public loadprofilecanceled As Boolean = False

    ''' <summary>
    ''' Built by joining the startup folder with a backslash path, so it names a file under the
    ''' program's own Data folder; profiletoload starts out pointing at the same file.
    ''' </summary>
    Public startprofile As String = Application.StartupPath & "\Data\Data.ppb"
    Public profiletoload As String = startprofile


    Public newitmcanceled As Boolean = False
    Public editmode As Boolean = False
    Public newitm As Boolean = False


    Public defaultbillworkdaysonly As Boolean = True
    Public defaultincomeworkdaysonly As Boolean = True
    Public defaultshopdelete As Boolean = True
    Public defaultexpensedelete As Boolean = True
    Public defaultincomedelete As Boolean = True
    Public showprofile As Boolean = False

    Public devicesyncmode As Integer = 0

    Public showtt As Boolean = True

    Public isregistered As Boolean = False
    Public registername As String = ""
    Public registerkey As String = ""
    Public islargeprofile As Boolean

    ''' <summary>
    ''' Returns Nothing while no pattern is set. Otherwise it joins number, type and the workdays
    ''' flag with colons. CStr turns the enum into its number, so every 2 weeks on any day gives
    ''' "2:1:False".
    ''' </summary>
    Public Function setpatternstring() As String
        If rp Is Nothing Then
            Return Nothing
        Else
            Dim ss As String = CStr(rp.repeatnumber) & ":" & CStr(rp.repeatingtype) & ":" & CStr(rp.repeatworkdaysonly)
            Return ss
        End If
    End Function

    ''' <summary>
    ''' Opens a web or mail link. Mono's shell execute does not reach the desktop's handler of a
    ''' URL: xdg-open does.
    ''' </summary>
    Public Sub openlink(ByVal url As String)
        Dim link As New ProcessStartInfo(url)
        ' On Unix the URL goes to xdg-open as an argument with shell execute off; elsewhere the
        ' URL itself is the file name handed to Process.Start.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            link.FileName = "xdg-open"
            link.Arguments = url
            link.UseShellExecute = False
        End If
        Process.Start(link)
    End Sub
End Module

''' <summary>
''' Orders ListViewItems by the text of one sub-item column, using String.Compare. Both items must
''' have a sub-item at that column.
''' </summary>
Friend Class Comparer
    Implements IComparer
    Dim Col As Integer
    Dim sortDirection As SortOrder
    Public Sub New()
        Col = 0
        sortDirection = SortOrder.Ascending
    End Sub
    Public Sub New(ByVal column As Integer, ByVal order As SortOrder)
        Col = column
        sortDirection = order
    End Sub
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim returnVal As Integer = -1
        returnVal = String.Compare(CType(x, ListViewItem).SubItems(Col).Text, CType(y, ListViewItem).SubItems(Col).Text)
        ' Descending order is made by negating the ascending result, so equal texts still give
        ' zero.
        If (sortDirection = SortOrder.Descending) Then
            returnVal *= -1
        End If
        Return returnVal
    End Function
End Class

''' <summary>
''' A repeat rule: every repeatnumber units of repeatingtype, optionally on workdays only. It
''' defaults to every 1 week on any day.
''' </summary>
Public Class repeatpattern
    Public repeatnumber As Integer = 1
    Public repeatingtype As repeattype = repeattype.weeks
    Public repeatworkdaysonly As Boolean = False

    ''' <summary>
    ''' Members take their default numbers, days 0 through years 3, which is what setpatternstring
    ''' writes.
    ''' </summary>
    Enum repeattype
        days
        weeks
        months
        years
    End Enum

End Class


Public Module StartUpTest

    ''' <summary>
    ''' Maps the platform and version numbers to a short name. Platforms not listed, such as Unix,
    ''' fall out of the Select and return Nothing. An NT 5 minor version other than 0, 1 or 2 does
    ''' the same. NT majors above 6 give "Unknown".
    ''' </summary>
    Public Function GetOSVersion() As String
        Select Case Environment.OSVersion.Platform
            Case PlatformID.Win32S '3.1
                Return "Win 3.1"
            Case PlatformID.Win32Windows 'Microsoft Windows 95 through to Me
                Select Case Environment.OSVersion.Version.Minor
                    Case 0
                        Return "Win95"
                    Case 10
                        Return "Win98"
                    Case 90
                        Return "WinME"
                    Case Else
                        Return "Unknown"
                End Select
            Case PlatformID.Win32NT
                Select Case Environment.OSVersion.Version.Major
                    Case 3
                        Return "NT 3.51"
                    Case 4
                        Return "NT 4.0"
                    Case 5
                        Select Case Environment.OSVersion.Version.Minor
                            Case 0
                                Return "Win2000"
                            Case 1
                                Return "WinXP"
                            Case 2
                                Return "Win2003"
                        End Select
                    Case 6
                        Return "Vista"
                    Case Else
                        Return "Unknown"
                End Select
            Case PlatformID.WinCE
                Return "Win CE"
        End Select
    End Function

    Public registered As Boolean = False
    Public unabletoloadprofile As Boolean = False
    Public rapiinstalled As Boolean = False
    Public showreg As Boolean = False

    Function getregname() As String
        Dim value As String = ""
        Try
            Dim keyOpen As Microsoft.Win32.RegistryKey
            ' CreateSubKey opens the key, or creates it if it is absent. Any failure, such as
            ' lacking rights, is caught and gives the empty default.
            keyOpen = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\\Minedex Design\\Power Budget")
            value = CStr(keyOpen.GetValue("N103", ""))
            keyOpen.Close()
            Return value
        Catch ex As Exception
            Return value
        End Try
    End Function

    Function getregkey() As String
        Dim value As String = ""
        Try
            Dim keyOpen As Microsoft.Win32.RegistryKey
            keyOpen = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\\Minedex Design\\Power Budget")
            value = CStr(keyOpen.GetValue("K101", ""))
            keyOpen.Close()
            Return value
        Catch ex As Exception
            Return value
        End Try
    End Function

    ''' <summary>
    ''' Does nothing once registered. Otherwise it warns about the item limit when adding, or about
    ''' the profile when opening. On Yes it shows the settings dialog with showreg raised for its
    ''' duration, then clears the status text if the dialog left the program registered.
    ''' </summary>
    Public Sub registermessage(ByVal addingitem As Boolean)
        If registered = True Then
            Exit Sub
        End If
        If addingitem = True Then
            Dim response As System.Windows.Forms.DialogResult
            response = MessageBox.Show("Unregistered Version: Only 3 items can be added to each section." & vbCrLf & "Would you like to register now?", "Unregistered Version", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If response = Windows.Forms.DialogResult.Yes Then
                showreg = True
                Dim fm As New frmsettings
                fm.ShowDialog()
                showreg = False
                If registered = True Then
                    Form1.tsregistered.Text = ""
                End If
            End If
        Else
            Dim response As System.Windows.Forms.DialogResult
            response = MessageBox.Show("Unregistered Version: This profile cannot be opened whilst the program is unregistered." & vbCrLf & "Would you like to register now?", "Unregistered Version", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If response = Windows.Forms.DialogResult.Yes Then
                showreg = True
                Dim fm As New frmsettings
                fm.ShowDialog()
                showreg = False
                If registered = True Then
                    Form1.tsregistered.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the stored name and key and sets both the registered flag and Form1's status label to
    ''' match. An empty key, a failed check or any exception all leave the program unregistered.
    ''' </summary>
    Public Function checkregistered() As Boolean
        Try
            Dim name As Object = getregname()
            Dim key As Object = getregkey()

            If key = "" Then
                registered = False
                Form1.tsregistered.Text = "Unregistered Version"
                Return False
            End If

            If checkkeyandname(name, key) Then
                registered = True
                Form1.tsregistered.Text = ""
                Return True
            Else
                registered = False
                Form1.tsregistered.Text = "Unregistered Version"
                Return False
            End If
        Catch ex As Exception
            registered = False
            Form1.tsregistered.Text = "Unregistered Version"
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Sums the character codes of the name, doubles the sum and adds code. For "AB" with code 100
    ''' that is (65+66)*2+100 = 362. A character code above Int16 range, or a total above 65535,
    ''' throws and gives 0.
    ''' </summary>
    Function getrpncode(ByVal name As String, ByVal code As Integer) As UInt16
        Try
            Dim s As Char
            Dim n As Integer
            Dim i As Integer = 0

            Dim retv As UInt16

            For Each s In name
                n = Convert.ToInt16(s)
                i += n
            Next

            i *= 2
            i += code
            retv = Convert.ToUInt16(i)
            Return retv
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Both key and name must be non-empty. Names longer than ten characters are cut to their first
    ''' five plus last five characters, so "abcdefghijkl" becomes "abcdehijkl". That name is hashed,
    ''' and the key must equal the resulting digits exactly as text.
    ''' </summary>
    Function checkkeyandname(ByVal name As String, ByVal key As String) As Boolean
        Try
            If key = "" Then
                Return False
            End If

            If name = "" Then
                Return False
            End If
            Dim value As String
            Dim hcode As UInt16

            Dim tmpn As String = name
            Dim pstart As String
            Dim pend As String

            If tmpn.Length > 10 Then
                pstart = tmpn.Substring(0, 5)
                pend = tmpn.Substring(tmpn.Length - 5, 5)
                tmpn = pstart & pend
            End If

            hcode = getrpncode(tmpn, 10121)
            value = hcode.ToString()

            ' A zero result is how getrpncode reports failure, so it is never accepted as a match.
            If value = 0 Then
                Return False
            End If
            ' Only one zero is added in front, so 1234 becomes "01234".
            If value.Length < 5 Then
                value = 0 & value
            End If
            If key = value Then
                Return True
            End If

            Return False

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Takes the executing assembly's code base URI and converts it to a local path. It returns
    ''' that file's folder with a trailing backslash.
    ''' </summary>
    Public Function GetAppPath() As String
        Dim Temp As String
        Temp = New System.Uri(System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase).LocalPath

        Return System.IO.Path.GetDirectoryName(Temp) & "\"
    End Function

    Sub checkactivesync()

        Dim PathToSystemFolder As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.System)

        ' Where there is no Windows system folder, the RAPI library beside the program stands for rapi.dll.
        If System.IO.File.Exists(If(PathToSystemFolder = "", GetType(OpenNETCF.Desktop.Communication.RAPI).Assembly.Location, PathToSystemFolder & "\rapi.dll")) Then
            ' Records the result for later use. Main runs this before the main form starts, so the
            ' flag is already set when the form comes up.
            rapiinstalled = True
        Else
            rapiinstalled = False
        End If


    End Sub

    ''' <summary>
    ''' If the runtime file is missing, it offers to open the download page and then calls
    ''' Application.Exit whatever the answer.
    ''' </summary>
    Sub checknetframework()
        Dim PathToSystemFolder As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.System)

        ' Where there is no Windows system folder, the running runtime's core library stands for mscoree.dll.
        If System.IO.File.Exists(If(PathToSystemFolder = "", GetType(Object).Assembly.Location, PathToSystemFolder & "\mscoree.dll")) = False Then
            Dim response As System.Windows.Forms.DialogResult
            response = MessageBox.Show("Error, 'SmartPhone Theme Organizer' requires Microst .Net Framework installed on your Computer, would you like to visit the download page now?", "Error Loading .Net Framework", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
            If response = Windows.Forms.DialogResult.Yes Then
                openlink("http://www.microsoft.com/downloads/details.aspx?familyid=0856EACB-4362-4B0D-8EDD-AAB15C5E04F5&displaylang=en")
            End If
            Application.Exit()
        End If

    End Sub

    ''' <summary>
    ''' The checks run before the message loop starts, with Form1's default instance as the main
    ''' form.
    ''' </summary>
    Sub Main()
        checknetframework()
        checkactivesync()
        Application.Run(Form1)
    End Sub

End Module
