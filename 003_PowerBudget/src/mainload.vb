''' <summary>
''' Holds the application's shared state and helpers: flags and lists that the forms read and set,
''' the entry point that runs Form1, native calls that hide the device's Done and X buttons, dialog
''' layout helpers, and the registration check. checkregistered reads an owner name and a stored key
''' from the registry, and checkkeyandname compares that key with a code that getrpncode computes
''' from the name. The result is kept in the shared registered flag. registermessage reads that
''' flag, and showsettingsdialogue reloads Form1's data when the flag turns True while the settings
''' dialog is open.
''' </summary>
Module mainload
    'Variables if settings options are changed
    Public settingchanged As Boolean = False
    Public Function GetAppPath() As String
        Return GetAppcPath()
    End Function
    Public advancedview As Boolean = False
    ''' <summary>
    ''' Built once at start-up from the assembly folder; if GetAppcPath fails and returns Nothing,
    ''' the &amp; operator treats it as empty and this becomes just "Data.ppb".
    ''' </summary>
    Public startprofile As String = getappcpath() & "Data.ppb"
    Public profiletoload As String = startprofile
    Public landscape As Boolean = False
    Public noprofiles As Boolean = False

    'Edit values
    Public editmode As Boolean = False
    Public newitm As Boolean = False
    Public repeatcanceled As Boolean = False
    Public newitmcanceled As Boolean = False
    Public loadprofilecanceled As Boolean = False
    Public repeatstring As String = ""

    'Data Rows
    Public shoppingitm, incomeitm, expenseitm As DataRow

    ''' <summary>
    ''' The member names match the shared DataRow fields, so edititmtype can record which of the
    ''' three rows is being edited.
    ''' </summary>
    Enum itemtype
        shoppingitm
        incomeitm
        expenseitm
    End Enum

    Public edititmtype As itemtype
    'Defaults
    Public defaultworkdaysonly As Boolean = True
    Public defaultdelete As Boolean = True

    'For Registration
    Public isregistered As Boolean = False
    Public registername As String = ""
    Public registerkey As String = ""
    Public registered As Boolean = False
    Public showreg As Boolean = False

    ''' <summary>
    ''' Form1 is the main form, so the message loop ends when it closes.
    ''' </summary>
    Public Sub Main()
        Application.Run(Form1)
    End Sub

    'SHDB_HIDE The Standard Done button set in the SHMENUBARINFO structure.
    Public Declare Function GetCapture Lib "coredll.dll" Alias "GetCapture" () As IntPtr
    Public Declare Function SetCapture Lib "coredll.dll" Alias "SetCapture" (ByVal hWnd As IntPtr) As IntPtr
    Public Declare Function SHDoneButton Lib "aygshell.dll" Alias "SHDoneButton" (ByVal hWnd As IntPtr, ByVal dwState As UInt32) As Boolean
    Public Declare Function SetWindowLong Lib "coredll.dll" Alias "SetWindowLong" (ByVal hWnd As IntPtr, ByVal nIndex As Int32, ByVal dwNewLong As UInt32) As UInt32
    Public Declare Function GetWindowLong Lib "coredll.dll" Alias "GetWindowLong" (ByVal hWnd As IntPtr, ByVal nIndex As Int32) As UInt32

    ''' <summary>
    ''' SHDB_SHOW and SHDB_HIDE are the dwState values passed to SHDoneButton; GWL_STYLE and
    ''' WS_NONAVDONEBUTTON select and set the window style bit used by HideXButton.
    ''' </summary>
    Public Const SHDB_SHOW As UInt32 = &H1
    Public Const SHDB_HIDE As UInt32 = &H2
    Public Const GWL_STYLE As Int32 = -16
    Public Const WS_NONAVDONEBUTTON As UInt32 = &H10000

    Public rp As repeatpattern

    'object to hold the setting of the repeating pattern
    Public Function setpatternstring() As String
        ' With no pattern set, the caller gets Nothing rather than a string.
        If IsNothing(rp) Then Return Nothing
        Dim pt, rt, rw As String
        pt = CStr(rp.repeatnumber)
        rt = CInt(rp.repeatingtype)
        rw = CStr(rp.repeatworkdaysonly)
        ' The parts are joined with colons, for example count 2, a type whose value is 1 and True
        ' give "2:1:True".
        Return pt & ":" & rt & ":" & rw
    End Function

    ''' <summary>
    ''' Reads the whole file into memory and closes the reader before the writer opens the same
    ''' path, then writes the text back.
    ''' </summary>
    Public Function rewritexmlfile(ByVal flname As String)

        Dim fsr As System.IO.StreamReader
        Dim xmlstring As String
        fsr = New System.IO.StreamReader(flname)
        xmlstring = fsr.ReadToEnd
        fsr.Close()
        Dim fsw As New System.IO.StreamWriter(flname)
        xmlstring = xmlstring
        fsw.Write(xmlstring)
        fsw.Close()
        System.GC.Collect()

    End Function

    Public Function showsettingsdialogue(ByVal registerpage As Boolean)
        Dim currentsetting, dontLoadProfile As Boolean
        ' advancedview is saved first so that a change made in the dialog can be detected
        ' afterwards.
        currentsetting = advancedview
        dontLoadProfile = False
        ' Remembers whether registration was missing when the dialog opened, so data is reloaded
        ' only when registration happens inside the dialog.
        If registered = False Then dontLoadProfile = True
        ' The registerpage choice reaches the settings form through the shared showreg flag.
        showreg = registerpage
        settingchanged = False
        Dim settingsform As New frmSettings
        If settingsform.ShowDialog() = DialogResult.OK Then
            ' Columns are rebuilt only on OK, and only when the view mode actually changed.
            If Not currentsetting = advancedview Then Form1.refrescolumns()
        End If
        If dontLoadProfile = True And registered = True Then
            Form1.loaddata()
        End If
        Cursor.Current = Cursors.Default
        Cursor.Hide()
        Form1.Refresh()
    End Function

    ''' <summary>Lays out a dialog's fields one under another, each with its title on the left.</summary>
    Public Sub layoutfields(ByVal frm As Form, ByVal fields() As Control, ByVal titles() As String)
        ' Each row is 23 pixels below the previous one, with the label at x 8 and the field at x
        ' 78; titles must have at least as many entries as fields.
        For i As Integer = 0 To fields.Length - 1
            frm.Controls.Add(New Label With {.Text = titles(i), .Location = New Point(8, 5 + i * 23), .Size = New Size(70, 21)})
            fields(i).Location = New Point(78, 3 + i * 23)
            fields(i).Size = New Size(146, 21)
            ' The label is added just before its field, and reportmissing depends on this order to
            ' find the title.
            frm.Controls.Add(fields(i))
        Next
    End Sub

    ''' <summary>
    ''' For a dialog laid out by layoutfields: names the field still missing by its title, focuses
    ''' it and returns True; returns False when nothing is missing.
    ''' </summary>
    Public Function reportmissing(ByVal frm As Form, ByVal missing As Control, ByVal item As String) As Boolean
        If missing Is Nothing Then Return False
        ' Takes the control added just before the field as its label and strips any trailing
        ' colons from the text.
        Dim title As String = frm.Controls(frm.Controls.IndexOf(missing) - 1).Text.TrimEnd(":"c)
        ' The item word is left out when it equals the title, so item "Income" with title
        ' "Amount:" gives "Enter a valid Income Amount".
        MsgBox("Enter a valid " & If(title = item, "", item & " ") & title)
        missing.Focus()
        Return True
    End Function

    Public Sub fillcombo(ByVal cbo As ComboBox, ByVal ar As Array)
        For Each itm As String In ar
            cbo.Items.Add(itm)
        Next
    End Sub

    Public Function GetAppcPath() As String

        Try
            ' Prepare the path
            GetAppcPath = IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location) & "\"
        Catch e As Exception
            GetAppcPath = Nothing
        End Try

    End Function

    Public Function GetHWnd(ByVal ctrl As Control) As IntPtr
        ' Saves the current capture window so it can be restored after borrowing capture.
        Dim hWndParent As IntPtr = GetCapture()
        ctrl.Capture = True
        ' While the control holds the mouse capture, GetCapture returns the control's own native
        ' handle.
        Dim hWnd As IntPtr = GetCapture() 'Get Window Handle
        ctrl.Capture = False
        SetCapture(hWndParent)
        Return hWnd
    End Function

    Public Function showelipse(ByVal str As String, ByVal wordlenth As Integer) As String
        If str.Length > wordlenth Then
            ' Keeps wordlenth - 4 characters, drops trailing spaces and adds "...". For example, a
            ' 16-character text with wordlenth 10 becomes "Grocer...". A wordlenth below 4 makes
            ' the length negative and Substring throws.
            Return (str.Substring(0, (wordlenth - 4)).Trim(" "c) & "...")
        Else
            Return str
        End If
    End Function

    Public Sub HideDoneButton(ByVal hWnd As IntPtr)
        SHDoneButton(hWnd, SHDB_HIDE)
    End Sub

    Public Sub showDoneButton(ByVal hWnd As IntPtr)
        SHDoneButton(hWnd, SHDB_SHOW)
    End Sub

    Public Sub HideXButton(ByVal hWnd As IntPtr)
        'Retrieve the associated window's style set.
        Dim styles As UInt32 = GetWindowLong(hWnd, GWL_STYLE)
        'Set WS_NONAVDONEBUTTON to remove the X.
        If (styles And WS_NONAVDONEBUTTON) = 0 Then
            SetWindowLong(hWnd, GWL_STYLE, styles Or WS_NONAVDONEBUTTON)
        End If
    End Sub

    Public Function getregname() As String
        Dim regname As String
        regname = ""
        Try
            Dim regkey As Microsoft.Win32.RegistryKey
            ' CreateSubKey opens the key, or creates it if it is missing; a missing value or any
            ' error gives an empty name.
            regkey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("ControlPanel\\Owner")
            regname = CStr(regkey.GetValue("name", ""))
            regkey.Close()
            Return regname
        Catch ex As Exception
            Return regname
        End Try

    End Function

    Public Function getregkey() As String
        Dim regkey As String
        regkey = ""
        Try
            Dim keyReg As Microsoft.Win32.RegistryKey
            ' Reads the stored key value "K101" from the application's machine-wide key; any
            ' failure yields "".
            keyReg = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\\Minedex Power Budget")
            regkey = CStr(keyReg.GetValue("K101", ""))
            keyReg.Close()
            Return regkey
        Catch
            Return regkey
        End Try

    End Function

    Public Sub registermessage()
        If Not registered = True Then
            Dim dialog As DialogResult
            dialog = MessageBox.Show("Unregistered Version: Only 3 items can be added to each section. " & Chr(13) & Chr(10) & "Would you like to register now?", "Unregistered Version", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            If dialog = Windows.Forms.DialogResult.Yes Then
                showsettingsdialogue(True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the shared registered flag as well as returning it, and any exception counts as
    ''' unregistered.
    ''' </summary>
    Public Function checkregistered() As Boolean
        Try
            Dim rname As Object = getregname()
            Dim rkey As Object = getregkey()
            If rkey = "" Then
                registered = False
                Return registered
            End If
            If checkkeyandname(rname, rkey) Then
                registered = True
                Try
                    ' Removing the registration menu item can throw if it is already gone, so the
                    ' error is ignored.
                    Form1.MenuItem2.MenuItems.Remove(Form1.mnreg)
                Catch ex As Exception
                End Try

                Return registered
            Else
                registered = False
                Return registered
            End If
        Catch ex As Exception
            registered = False
            Return registered
        End Try
    End Function

    ''' <summary>
    ''' Adds up the character codes of name, doubles the sum and adds code. If a character code or
    ''' the total does not fit its type, the conversion throws and 0 is returned.
    ''' </summary>
    Public Function getrpncode(ByVal name As String, ByVal code As Integer) As UInt16
        Try
            Dim total, t As Integer
            Dim s As Char
            Dim u As UInt16
            total = 0
            For Each s In name
                t = Convert.ToInt16(s)
                total = total + t
            Next
            total = total * 2
            total = total + code
            u = Convert.ToUInt16(total)
            Return u
        Catch ex As Exception
            Return 0
        End Try

    End Function

    Public Function checkkeyandname(ByVal name As String, ByVal key As String) As Boolean
        Dim registernumber As String
        Dim rname As String
        Try
            If key = "" Then
                Return False
            End If
            If name = "" Then
                Return False
            End If
            rname = name
            ' Names longer than 10 characters are reduced to their first five and last five
            ' characters before the code is computed.
            If rname.Length > 10 Then
                Dim start As String = rname.Substring(0, 5)
                Dim endname As String = rname.Substring(rname.Length - 5, 5)
                rname = start & endname
            End If
            registernumber = getrpncode(rname, 10121).ToString
            ' 0 is getrpncode's failure value, so it never matches a key.
            If CDbl(registernumber) = 0 Then
                Return False
            End If
            If registernumber.Length < 5 Then
                registernumber = 0 & registernumber
            End If
            ' The key must equal the decimal text of the code exactly; no trimming or case folding
            ' is done.
            If key = registernumber Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public newshoppingitm As ArrayList
    Public newincomeitm As ArrayList
    Public newexpenseitm As ArrayList

    'These arraylists hold all items to go to combo boxes. there is also one with all suggestions to aid when typing
    Public accountlist As ArrayList
    Public storelist As ArrayList
    Public itemforlist As ArrayList
    Public expensecategory As ArrayList
    Public incomecategory As ArrayList
    Public shopcategory As ArrayList
    Public Payment_Method As ArrayList
    Public Payment_Pattern As ArrayList
    Public incomemethod As ArrayList
    Public incomepattern As ArrayList
End Module
