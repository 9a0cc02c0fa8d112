' Edits the user's contact details in a dialog that mirrors the matching text boxes on Form1. On
' load it copies Form1's non-empty fields in and restores the state selection from the current
' user's registry. The save button then runs one save method per field. Each save writes to a
' shared registry subkey only when Form1's paidbox is checked, then copies the value back into
' Form1. When paidbox is unchecked these methods write nothing to the registry, so the values live
' only in Form1's boxes.
Imports Microsoft.Win32
Public Class Personal
	Public myCaller As Form1
	Private Sub Personal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' The warning appears on every load while paidbox is unchecked, both in voiceBox and in a
		' modal box, before any field is filled.
		If Form1.paidbox.CheckState = CheckState.Unchecked Then
			Me.voiceBox.Text = "Autologger is unregistered!Personal Information will be lost when Autologger" & vbCr & "closes! Register online now to save your personal information permanently."
			MsgBox("Autologger is unregistered!Personal Information will be lost when Autologger closes!" & vbCr & "Register online now to save your personal information permanently.")

		End If
		' Each block copies a Form1 field only when it is non-empty, so an empty source leaves
		' this form's box at its designer value rather than clearing it.
		If Form1.AptNumberBox.Text = "" Then
		Else
			Me.AptNumberBox.Text = Form1.AptNumberBox.Text
		End If
		If Form1.CityBox.Text = "" Then
		Else
			Me.CityBox.Text = Form1.CityBox.Text
		End If
		If Form1.CountryBox.Text = "" Then
		Else
			Me.CountryBox.Text = Form1.CountryBox.Text
		End If
		' Form1's countybox feeds provterritoryBox here, and savecounty writes the same pair back
		' the other way.
		If Form1.countybox.Text = "" Then
		Else
			Me.provterritoryBox.Text = Form1.countybox.Text
		End If
		If Form1.EmailBox.Text = "" Then
		Else
			Me.EmailBox.Text = Form1.EmailBox.Text
		End If
		If Form1.FirstNameBox.Text = "" Then
		Else
			Me.FirstNameBox.Text = Form1.FirstNameBox.Text
		End If
		If Form1.LastnameBox.Text = "" Then
		Else
			Me.LastnameBox.Text = Form1.LastnameBox.Text
		End If
		If Form1.middlenameBox.Text = "" Then
		Else
			Me.middlenameBox.Text = Form1.middlenameBox.Text
		End If
		If Form1.PhoneBox.Text = "" Then
		Else
			Me.PhoneBox.Text = Form1.PhoneBox.Text
		End If
		If Form1.StreetAdrBoxone.Text = "" Then
		Else
			Me.StreetAdrBox1.Text = Form1.StreetAdrBoxone.Text
		End If
		If Form1.PoBxBox.Text = "" Then
		Else
			Me.PoBxBox.Text = Form1.PoBxBox.Text
		End If
		If Form1.WebsiteBox.Text = "" Then
		Else
			Me.WebsiteBox.Text = Form1.WebsiteBox.Text
		End If
		If Form1.ZipCodeBox.Text = "" Then
		Else
			Me.ZipCodeBox.Text = Form1.ZipCodeBox.Text
		End If
		' Runs last so the state combo is filled from the registry, not from Form1; Form1.StateBox
		' is never read on load.
		Call getthestate()
	End Sub
	Public Sub savemiddlename()

		' When paidbox is unchecked the GoTo skips the registry write but still falls through to
		' the copy into Form1, so the value lasts only while the program runs. Every save method
		' below repeats this pattern.
		If Form1.paidbox.CheckState = CheckState.Unchecked Then
			GoTo skip
		End If
		' OpenSubKey with True asks for write access; if the subkey does not exist it returns
		' Nothing and the next line creates it, so the first save of any field builds the key.
		Dim middlenameKey As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", True)
		If middlenameKey Is Nothing Then middlenameKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\\AutoLogger\\Personal Info")
		middlenameKey.SetValue("Middle Name", Me.middlenameBox.Text)
		' Each save opens and closes its own handle, so the saves can run in any order and none
		' relies on another's key.
		middlenameKey.Close()
skip:
		Form1.middlenameBox.Text = Me.middlenameBox.Text
	End Sub
	Public Sub savecounty()
		If Form1.paidbox.CheckState = CheckState.Unchecked Then
			GoTo skip
		End If
		Dim countyKey As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", True)
		If countyKey Is Nothing Then countyKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\\AutoLogger\\Personal Info")
		' The value name is County even though the text comes from provterritoryBox.
		countyKey.SetValue("County", Me.provterritoryBox.Text)
		countyKey.Close()
skip:
		Form1.countybox.Text = Me.provterritoryBox.Text
	End Sub
	''' <summary>
	''' Reads the saved state index with read-only access; if the subkey is missing, ComboBox1 is
	''' left untouched.
	''' </summary>
	Public Sub getthestate()
		Dim stateValue As String
		Dim stateKey As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", False)
		If stateKey Is Nothing Then Exit Sub
		' GetValue returns the default 0 when the State value is absent, so stateValue becomes "0"
		' in that case.
		stateValue = stateKey.GetValue("State", 0).ToString
		stateKey.Close()
		' A missing value and a stored index of 0 both end here, so this method never selects the
		' first item of ComboBox1.
		If stateValue = 0.ToString Then Exit Sub
		' The stored text must be a decimal index into ComboBox1.Items; for example "5" selects
		' California.
		Me.ComboBox1.SelectedIndex = CInt(stateValue)
	End Sub

	Public Sub savewebsite()
		If Form1.paidbox.CheckState = CheckState.Unchecked Then
			GoTo skip
		End If
		Dim websiteKey As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", True)
		If websiteKey Is Nothing Then websiteKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\\AutoLogger\\Personal Info")
		websiteKey.SetValue("WebSite", Me.WebsiteBox.Text)
		websiteKey.Close()
skip:
		Form1.WebsiteBox.Text = Me.WebsiteBox.Text
	End Sub
	Public Sub saveemail()
		If Form1.paidbox.CheckState = CheckState.Unchecked Then
			GoTo skip
		End If
		Dim emailkey As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", True)
		If emailkey Is Nothing Then emailkey = Registry.CurrentUser.CreateSubKey("SOFTWARE\\AutoLogger\\Personal Info")
		emailkey.SetValue("Email", Me.EmailBox.Text)
		emailkey.Close()
skip:
		Form1.EmailBox.Text = Me.EmailBox.Text
	End Sub
	Public Sub savephonenumber()
		If Form1.paidbox.CheckState = CheckState.Unchecked Then
			GoTo skip
		End If
		Dim phonenumberKey As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", True)
		If phonenumberKey Is Nothing Then phonenumberKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\\AutoLogger\\Personal Info")
		phonenumberKey.SetValue("Phone Number", Me.PhoneBox.Text)
		phonenumberKey.Close()
skip:
		Form1.PhoneBox.Text = Me.PhoneBox.Text
	End Sub
	Public Sub savecountry()
		If Form1.paidbox.CheckState = CheckState.Unchecked Then
			GoTo skip
		End If
		Dim countryKey As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", True)
		If countryKey Is Nothing Then countryKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\\AutoLogger\\Personal Info")
		countryKey.SetValue("Country", Me.CountryBox.Text)
		countryKey.Close()
skip:
		Form1.CountryBox.Text = Me.CountryBox.Text
	End Sub
	Public Sub savestate()
		' With no selection the method returns before doing anything else, so neither the registry
		' nor Form1.StateBox changes.
		If Me.ComboBox1.SelectedIndex = -1 Then Exit Sub
		Dim num As Integer = 0
		num = Me.ComboBox1.SelectedIndex
		' The index is converted implicitly to its decimal text; index 12 becomes "12", which is
		' the form getthestate reads back.
		Dim selecteditem As String = num
		If Form1.paidbox.CheckState = CheckState.Unchecked Then
			GoTo skip
		End If
		Dim stateKey As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", True)
		If stateKey Is Nothing Then stateKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\\AutoLogger\\Personal Info")
		stateKey.SetValue("State", selecteditem)
		stateKey.Close()
skip:
		' Form1.StateBox receives the index text, not the item shown in the combo.
		Form1.StateBox.Text = selecteditem
	End Sub
	Public Sub savezip()
		If Form1.paidbox.CheckState = CheckState.Unchecked Then
			GoTo skip
		End If
		Dim zipkey As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", True)
		If zipkey Is Nothing Then zipkey = Registry.CurrentUser.CreateSubKey("SOFTWARE\\AutoLogger\\Personal Info")
		zipkey.SetValue("Zip Code", Me.ZipCodeBox.Text)
		zipkey.Close()
skip:
		Form1.ZipCodeBox.Text = Me.ZipCodeBox.Text
	End Sub
	Public Sub savecity()
		If Form1.paidbox.CheckState = CheckState.Unchecked Then
			GoTo skip
		End If
		Dim CityKey As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", True)
		If CityKey Is Nothing Then CityKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\\AutoLogger\\Personal Info")
		CityKey.SetValue("City", Me.CityBox.Text)
		CityKey.Close()
skip:
		Form1.CityBox.Text = Me.CityBox.Text
	End Sub
	Public Sub saveapartmentnumber()
		If Form1.paidbox.CheckState = CheckState.Unchecked Then
			GoTo skip
		End If
		Dim aptKey As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", True)
		If aptKey Is Nothing Then aptKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\\AutoLogger\\Personal Info")
		aptKey.SetValue("Apartment Number", Me.AptNumberBox.Text)
		aptKey.Close()
skip:
		Form1.AptNumberBox.Text = Me.AptNumberBox.Text
	End Sub
	Public Sub savestreetone()
		If Form1.paidbox.CheckState = CheckState.Unchecked Then
			GoTo skip
		End If
		Dim streetKey As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", True)
		If streetKey Is Nothing Then streetKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\\AutoLogger\\Personal Info")
		streetKey.SetValue("Street Address1", Me.StreetAdrBox1.Text)
		streetKey.Close()
skip:
		Form1.StreetAdrBoxone.Text = Me.StreetAdrBox1.Text
	End Sub
	Public Sub savepobox()
		If Form1.paidbox.CheckState = CheckState.Unchecked Then
			GoTo skip
		End If
		Dim poKey As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", True)
		If poKey Is Nothing Then poKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\\AutoLogger\\Personal Info")
		poKey.SetValue("Po Box", Me.PoBxBox.Text)
		poKey.Close()
skip:
		Form1.PoBxBox.Text = Me.PoBxBox.Text
	End Sub
	Public Sub savelastname()
		If Form1.paidbox.CheckState = CheckState.Unchecked Then
			GoTo skip
		End If
		Dim lastnamekey As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", True)
		If lastnamekey Is Nothing Then lastnamekey = Registry.CurrentUser.CreateSubKey("SOFTWARE\\AutoLogger\\Personal Info")
		lastnamekey.SetValue("Last Name", Me.LastnameBox.Text)
		lastnamekey.Close()
skip:
		Form1.LastnameBox.Text = Me.LastnameBox.Text
	End Sub
	Public Sub savefirstname()
		If Form1.paidbox.CheckState = CheckState.Unchecked Then
			GoTo skip
		End If
		Dim firstkey As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\AutoLogger\\Personal Info", True)
		If firstkey Is Nothing Then firstkey = Registry.CurrentUser.CreateSubKey("SOFTWARE\\AutoLogger\\Personal Info")
		firstkey.SetValue("First Name", Me.FirstNameBox.Text)
		firstkey.Close()
skip:
		Form1.FirstNameBox.Text = Me.FirstNameBox.Text
	End Sub
	''' <summary>
	''' Runs every field save in turn; savestate may return early when nothing is selected while the
	''' others still run.
	''' </summary>
	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
		Me.saveapartmentnumber()
		Me.savecity()
		Me.savecounty()
		Me.savecountry()
		Me.saveemail()
		Me.savefirstname()
		Me.savelastname()
		Me.savemiddlename()
		Me.savephonenumber()
		Me.savestate()
		Me.savestreetone()
		Me.savepobox()
		Me.savewebsite()
		Me.savezip()
		Dim fname As String = Me.FirstNameBox.Text

		' The message depends only on paidbox and is chosen after all saves have run, then the
		' dialog closes in either case.
		If Form1.paidbox.CheckState = CheckState.Checked Then
			Me.voiceBox.Text = ""
			Me.voiceBox.Text = "Thank you " & fname & " your personal data has been saved"
			MsgBox("Thank you " & fname & ". Your personal Info has been saved!")
		End If
		If Form1.paidbox.CheckState = CheckState.Unchecked Then
			Me.voiceBox.Text = ""
			Me.voiceBox.Text = "We're sorry, your personal data has not been saved." & vbCr & "Please order online now to save your personal information."
			MsgBox("We're sorry, your personal data has not been saved." & vbCr & "Please order online now to save your personal information.")

		End If
		Me.Close()
	End Sub

	''' <summary>
	''' Closes without calling any save method, so edits made in this dialog never reach Form1 or
	''' the registry.
	''' </summary>
	Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
		Me.voiceBox.Text = ""
		Me.voiceBox.Text = "Ok, we're outta here"
		Me.Close()
	End Sub

	Private Sub voiceBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles voiceBox.TextChanged

	End Sub

	''' <summary>
	''' Strips only the five characters ( ) + - and *, while digits, letters and spaces pass
	''' through. Assigning Text here raises TextChanged again, and the nested call removes the
	''' remaining characters before this one resumes, so the recursion ends once none of the five is
	''' left.
	''' </summary>
	Private Sub PhoneBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhoneBox.TextChanged
		If PhoneBox.Text.Contains("(") Then
			' Replace removes every occurrence at once. Pasting "(555) 123-4567" leaves "555
			' 1234567" and shows three message boxes, one each for "(", ")" and "-".
			PhoneBox.Text = PhoneBox.Text.Replace("(", "")
			Me.voiceBox.Text = "Please enter numbers only."
			MsgBox("Please enter numbers only.")
		End If
		If PhoneBox.Text.Contains(")") Then
			PhoneBox.Text = PhoneBox.Text.Replace(")", "")
			Me.voiceBox.Text = "Please enter numbers only."
			MsgBox("Please enter numbers only.")
		End If
		If PhoneBox.Text.Contains("+") Then
			PhoneBox.Text = PhoneBox.Text.Replace("+", "")
			Me.voiceBox.Text = "Please enter numbers only."
			MsgBox("Please enter numbers only.")
		End If
		If PhoneBox.Text.Contains("-") Then
			PhoneBox.Text = PhoneBox.Text.Replace("-", "")
			Me.voiceBox.Text = "Please enter numbers only."
			MsgBox("Please enter numbers only.")
		End If
		If PhoneBox.Text.Contains("*") Then
			PhoneBox.Text = PhoneBox.Text.Replace("*", "")
			Me.voiceBox.Text = "Please enter numbers only."
			MsgBox("Please enter numbers only.")
		End If
	End Sub

End Class
