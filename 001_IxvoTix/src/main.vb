' Holds the program's shared state and the helpers for registration and input checks, and starts
' the application on Form1. Registration rests on the registry: getregname reads the owner name
' and getregkey the stored key. checkkeyandname recomputes the key from the name through
' getrpncode and compares the two. checkregistered combines these and keeps the public registered
' flag in step, and registermessage reads that flag before offering the about dialog.
' fillfileinvalids must fill fileinvalid before checkchars can reject anything.
Imports Microsoft.Win32
Module main

  Public menuchanged As Boolean = False
  Public loadedwm5color As Color = Color.SteelBlue
  Public regcolor As Color = Color.SteelBlue
  Public currentcategory As String = ""
  Public newcatname As String = ""

  Public shoeanswer As Boolean = True
  Public colorchanged As Boolean = False
  Public vgamode As Boolean = True
  'List of invalid chars
  Public wordinvalid As New Collection
  Public fileinvalid As New Collection
  ''' <summary>
  ''' Shared flag set by checkregistered and by the about form; registermessage returns at once when
  ''' it is True.
  ''' </summary>
  Public registered As Boolean = False

  Public Sub Main()
    Application.Run(New Form1())
  End Sub


  Public Function getregname() As String
    Dim strName As String = ""
    Try

      ' CreateSubKey opens the key or creates it if absent, and any failure returns the empty
      ' name.
      Dim RegKey As Microsoft.Win32.RegistryKey = Registry.CurrentUser.CreateSubKey("ControlPanel\\Owner")
      strName = RegKey.GetValue("name", "")
      RegKey.Close()
      Return strName
    Catch ex As Exception
      Return strName
    End Try
  End Function
  Public Function getregkey() As String
    Dim strkey As String = ""
    Try

      Dim RegKey As Microsoft.Win32.RegistryKey = Registry.LocalMachine.CreateSubKey("Software\IxvoTix")

      strkey = RegKey.GetValue("Key", "")
      RegKey.Close()

      Return strkey
    Catch ex As Exception
      Return strkey
    End Try
  End Function
  ''' <summary>
  ''' addingword picks which limit the message names. On Yes the about dialog runs modally, where a
  ''' correct key can set registered, and it is disposed afterwards.
  ''' </summary>
  Sub registermessage(ByVal addingword As Boolean)

    If registered Then Exit Sub
    If addingword Then
      Dim result As DialogResult = MessageBox.Show("Adding/Removing words is only featured in the Registered version, would you like to register now?", "Unregistered Version", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
      If result = DialogResult.Yes Then
        Dim frmabout As New frmabout
        frmabout.ShowDialog()
        frmabout.Dispose()
      Else
        Exit Sub
      End If
    Else
      Dim result As DialogResult = MessageBox.Show("There are only 10 words featured in the unregistered version, would you like to register now?", "Unregistered Version", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
      If result = DialogResult.Yes Then
        Dim frmabout As New frmabout
        frmabout.ShowDialog()
        frmabout.Dispose()
      Else
        Exit Sub
      End If

    End If

  End Sub
  Public Function checkregistered() As Boolean
    Try

      Dim rname As Object = getregname()
      Dim rkey As Object = getregkey()
      ' An empty stored key is rejected before any computation, and an exception at any step also
      ' leaves registered False.
      If rkey = "" Then
        registered = False
        Return False
      End If
      If checkkeyandname(rname, rkey) Then
        registered = True
        Return True
      Else
        registered = False
        Return False
      End If
    Catch ex As Exception
      registered = False
      Return False
    End Try
  End Function

  ''' <summary>
  ''' Adds the character codes of name, triples the sum and adds code. For "Ab" with code 10041 that
  ''' gives (65+98)*3+10041 = 10530. A result past the UInt16 range makes the conversion throw, and
  ''' the catch returns 0.
  ''' </summary>
  Public Function getrpncode(ByVal name As String, ByVal code As Integer) As UInt16
    Try
      Dim holdervalue As Integer = 0
      For Each c As Char In name
        Dim tempholder As Integer = Convert.ToInt16(c)
        holdervalue += tempholder
      Next
      holdervalue *= 3
      holdervalue += code
      Dim returnholder As UInt16 = Convert.ToUInt16(holdervalue)
      Return returnholder
    Catch ex As Exception
      Return 0
    End Try
  End Function

  Public Function checkkeyandname(ByVal name As String, ByVal key As String) As Boolean
    Try

      If key = "" Then Return False
      If name = "" Then Return False

      Dim sname As String = name
      ' Names over ten characters are reduced to their first and last five, so "ABCDEFGHIJKL" is
      ' hashed as "ABCDEHIJKL".
      If sname.Length > 10 Then
        Dim first5 As String = sname.Substring(0, 5)
        Dim last5 As String = sname.Substring(sname.Length - 5, 5)
        sname = first5 + last5
      End If
      Dim sRVal As String = getrpncode(sname, 10041).ToString
      ' A 0 from getrpncode marks a failed computation and never matches a key.
      If sRVal = 0 Then Return False
      If sRVal.Length < 5 Then
        sRVal = 0 & sRVal
      End If
      If key = sRVal Then
        Return True
      Else
        Return False
      End If
    Catch ex As Exception
      Return False
    End Try
  End Function

  ''' <summary>
  ''' Returns True at the first offending character after showing a message and focusing the box,
  ''' and numbers are rejected only when isfilname is False. Both checks sit inside the loop over
  ''' fileinvalid, so an empty collection lets any text pass.
  ''' </summary>
  Public Function checkchars(ByVal txt As TextBox, ByVal isfilname As Boolean) As Boolean
    For Each c As Char In fileinvalid
      For Each b As Char In txt.Text
        If b.Equals(c) Then
          MsgBox("Word can not contain invalid characters")

          txt.Focus()
          Return True
        End If
        If Not isfilname Then
          If Char.IsNumber(b) Then
            MsgBox("Word can not contain numbers")

            txt.Focus()
            Return True
          End If
        End If

      Next
    Next

    Return False
  End Function
  Public Sub fillfileinvalids()
    fileinvalid.Add("&"c)
    fileinvalid.Add(""""c)
    fileinvalid.Add("*"c)
    fileinvalid.Add("<"c)
    fileinvalid.Add(">"c)
    fileinvalid.Add("?"c)
    fileinvalid.Add(":"c)
    fileinvalid.Add(Chr(160))
    fileinvalid.Add("_"c)
    fileinvalid.Add("}"c)
    fileinvalid.Add(Chr(130))
    fileinvalid.Add(Chr(150))
    fileinvalid.Add(Chr(155))
    fileinvalid.Add(Chr(175))
    fileinvalid.Add(Chr(136))
    fileinvalid.Add(")"c)
    fileinvalid.Add("$"c)
    fileinvalid.Add("%"c)
    fileinvalid.Add("/"c)
    fileinvalid.Add("\"c)
    fileinvalid.Add(Chr(132))
    fileinvalid.Add(Chr(147))
    fileinvalid.Add(Chr(152))
    fileinvalid.Add(Chr(247))
    fileinvalid.Add("!"c)
    fileinvalid.Add("+"c)
    fileinvalid.Add("{"c)
    fileinvalid.Add(Chr(148))
    fileinvalid.Add("+"c)
    fileinvalid.Add("{"c)
    fileinvalid.Add(Chr(148))
    fileinvalid.Add("@"c)
    fileinvalid.Add("]"c)
    fileinvalid.Add("["c)
    fileinvalid.Add("#"c)
  End Sub
  ''' <summary>
  ''' Returns the folder of the running assembly with Chr(92) appended, so a file name can be joined
  ''' directly.
  ''' </summary>
  Public Function GetAppPath() As String
    Return System.IO.Path.GetDirectoryName( _
  Reflection.Assembly.GetExecutingAssembly().Location) + Chr(92)
  End Function
End Module
