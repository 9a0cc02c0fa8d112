' Copies the contact details typed into the form's text boxes into the input fields of the page
' loaded in the Web1 browser control, matching each field against fixed lists of spellings.
' filltherest reads the boxes directly and splits the phone number into area code, exchange and
' ending slices. It then makes two passes over the page's input elements: the first matches on the
' name attribute, the second on id. During the first pass, filling any email field sets CheckBox1
' to Checked, and that flag then stops the generic NAME/name/Name fields from getting the full
' name, so the order of fields on the page matters. After both passes it calls selectstate and
' then checkthebox.
Imports System.Runtime.InteropServices
Imports System.Windows
Imports System.Windows.Forms

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills every input on Web1's current page whose name or id appears in the lists below, then
    ''' runs selectstate and checkthebox. Web1.Document must already hold a loaded page, because it
    ''' is used directly with no check. Each matched field gets the box text as it stands, so an
    ''' empty box writes an empty value over whatever the page held. Only the full-name and generic
    ''' name fields skip the write when both name boxes are empty. A second call on the same page
    ''' rewrites the same values, but the generic name fields may now be skipped, because CheckBox1
    ''' stays checked from the first call.
    ''' </summary>
    Public Sub filltherest()
        ' The phone box is cut into slices by position, which assumes ten characters with no
        ' separators. '5551234567' gives phonestart '555', phoneend '1234567', phonemid '123' and
        ' phonelast '4567'. Left and Right return the whole string when it is shorter than the
        ' count, so '12345' gives '123', '12345', '123' and '2345', and an empty box gives four
        ' empty slices with no error.
        Dim phonestart As String = Strings.Left(PhoneBox.Text, 3)
        Dim phoneend As String = Strings.Right(PhoneBox.Text, 7)
        ' The exchange is the first three of the last seven characters, which is the only reason
        ' phoneend exists. With separators, as in '555-123-4567', phoneend is '23-4567' and this
        ' slice comes out '23-', while phonestart and phonelast stay '555' and '4567'.
        Dim phonemid As String = Strings.Left(phoneend, 3)
        Dim phonelast As String = Strings.Right(PhoneBox.Text, 4)
        ' Holds every input element of the page for the name-based pass. The id-based pass further
        ' down collects the inputs again into its own variable.
        Dim allinputs As HtmlElementCollection
        ' First and last name joined by one space, so "Ann" and "Lee" become "Ann Lee". The
        ' fullName fields and the generic NAME fields further down get this value; with both
        ' boxes empty it is empty, and those fields are left as they are.
        Dim fullname As String = FirstNameBox.Text & " " & LastnameBox.Text
        ' Only the exact single-space result is cleared. With one box filled, for example 'Ann'
        ' and an empty last name, fullname stays 'Ann ' with its trailing space and is still
        ' written to the full-name fields.
        If fullname = " " Then fullname = ""
        ' Only input elements are collected, so select and textarea fields never match in either
        ' pass, however they are named.
        allinputs = Web1.Document.GetElementsByTagName("input")
        Dim elementID As String
        For Each element As HtmlElement In allinputs
            ' The first pass matches on the name attribute. Every If below is tested for every
            ' element, since none uses ElseIf. Under the default binary string comparison, '=' is
            ' case-sensitive, which is why each casing is listed on its own: a name such as 'cITY'
            ' matches nothing. An input without a name gives an empty string and matches no entry.
            elementID = element.GetAttribute("name")
            If elementID = "address" Then
                ' The value is written through Web1.Document.All with the same key, not through
                ' element itself. That lookup searches the whole document, so when several inputs
                ' share a key, the one that gets the value is whichever All returns for it. That
                ' may not be the element the loop is visiting. Every write in both passes follows
                ' this pattern.
                Web1.Document.All("address").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            If elementID = "Address" Then
                Web1.Document.All("Address").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            If elementID = "add1" Then
                Web1.Document.All("add1").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            If elementID = "add2" Then
                ' add2 takes the apartment box, not the street box. A page with add1 and add2
                ' therefore gets the street on the first line and the apartment number on the
                ' second.
                Web1.Document.All("add2").SetAttribute("VALUE", AptNumberBox.Text)
            End If
            If elementID = "ADDRESS" Then
                Web1.Document.All("ADDRESS").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            If elementID = "address1" Then
                Web1.Document.All("address1").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            If elementID = "address_1" Then
                Web1.Document.All("address_1").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            If elementID = "addressone" Then
                Web1.Document.All("addressone").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            If elementID = "address_one" Then
                Web1.Document.All("address_one").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            If elementID = "fvAddress1" Then
                Web1.Document.All("fvAddress1").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            ' Street-style names read StreetAdrBoxone like the address names above, so a page that
            ' has several of them gets the same text in each.
            If elementID = "street" Then
                Web1.Document.All("street").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            If elementID = "STREET" Then
                Web1.Document.All("STREET").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            If elementID = "Street" Then
                Web1.Document.All("Street").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            If elementID = "streetaddress" Then
                Web1.Document.All("streetaddress").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            If elementID = "street_address" Then
                Web1.Document.All("street_address").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            If elementID = "street-address" Then
                Web1.Document.All("street-address").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            If elementID = "STREETADDRESS" Then
                Web1.Document.All("STREETADDRESS").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            If elementID = "STREET_ADDRESS" Then
                Web1.Document.All("STREET_ADDRESS").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            If elementID = "STREET-ADDRESS" Then
                Web1.Document.All("STREET-ADDRESS").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            ' Bracketed names such as sweeps_user[address1] are compared as literal strings,
            ' brackets included. No pattern matching is done anywhere in this method, so an index
            ' or suffix the lists do not spell out will not match.
            If elementID = "sweeps_user[address1]" Then
                Web1.Document.All("sweeps_user[address1]").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            ' Apartment fields in every listed spelling read AptNumberBox, the same source add2
            ' uses above, and are written even when that box is empty.
            If elementID = "apartment" Then
                Web1.Document.All("apartment").SetAttribute("VALUE", AptNumberBox.Text)
            End If
            If elementID = "Apartment" Then
                Web1.Document.All("Apartment").SetAttribute("VALUE", AptNumberBox.Text)
            End If
            If elementID = "APARTMENT" Then
                Web1.Document.All("APARTMENT").SetAttribute("VALUE", AptNumberBox.Text)
            End If
            If elementID = "apartment_number" Then
                Web1.Document.All("apartment_number").SetAttribute("VALUE", AptNumberBox.Text)
            End If
            If elementID = "apartmentnumber" Then
                Web1.Document.All("apartmentnumber").SetAttribute("VALUE", AptNumberBox.Text)
            End If
            If elementID = "apartment-number" Then
                Web1.Document.All("apartment-number").SetAttribute("VALUE", AptNumberBox.Text)
            End If
            If elementID = "APARTMENT-NUMBER" Then
                Web1.Document.All("APARTMENT-NUMBER").SetAttribute("VALUE", AptNumberBox.Text)
            End If
            If elementID = "APARTMENTNUMBER" Then
                Web1.Document.All("APARTMENTNUMBER").SetAttribute("VALUE", AptNumberBox.Text)
            End If
            If elementID = "APARTMENT_NUMBER" Then
                Web1.Document.All("APARTMENT_NUMBER").SetAttribute("VALUE", AptNumberBox.Text)
            End If
            If elementID = "Apartment_Number" Then
                Web1.Document.All("Apartment_Number").SetAttribute("VALUE", AptNumberBox.Text)
            End If
            If elementID = "Apt_Number" Then
                Web1.Document.All("Apt_Number").SetAttribute("VALUE", AptNumberBox.Text)
            End If
            ' City fields, including the fv-prefixed one, read CityBox unchanged.
            If elementID = "city" Then
                Web1.Document.All("city").SetAttribute("VALUE", CityBox.Text)
            End If
            If elementID = "City" Then
                Web1.Document.All("City").SetAttribute("VALUE", CityBox.Text)
            End If
            If elementID = "CITY" Then
                Web1.Document.All("CITY").SetAttribute("VALUE", CityBox.Text)
            End If
            If elementID = "fvCity" Then
                Web1.Document.All("fvCity").SetAttribute("VALUE", CityBox.Text)
            End If
            ' Town names are treated as city fields and get the same CityBox text.
            If elementID = "town" Then
                Web1.Document.All("town").SetAttribute("VALUE", CityBox.Text)
            End If
            If elementID = "Town" Then
                Web1.Document.All("Town").SetAttribute("VALUE", CityBox.Text)
            End If
            If elementID = "TOWN" Then
                Web1.Document.All("TOWN").SetAttribute("VALUE", CityBox.Text)
            End If
            ' Province names are filled from CityBox as well, so a page with both a city and a
            ' province field shows the same text in both.
            If elementID = "PROVINCE" Then
                Web1.Document.All("PROVINCE").SetAttribute("VALUE", CityBox.Text)
            End If
            If elementID = "Province" Then
                Web1.Document.All("Province").SetAttribute("VALUE", CityBox.Text)
            End If
            If elementID = "province" Then
                Web1.Document.All("province").SetAttribute("VALUE", CityBox.Text)
            End If
            If elementID = "sweeps_user[city]" Then
                Web1.Document.All("sweeps_user[city]").SetAttribute("VALUE", CityBox.Text)
            End If
            ' From here on, every email match does two things: it writes EmailBox and sets
            ' CheckBox1 to Checked. Nothing in this method unchecks it. That flag later stops the
            ' generic NAME, name and Name fields from getting the full name, so it carries a
            ' decision from the email fields to the name fields within the same pass.
            If elementID = "/atg/userprofiling/NonProfileFormData.formData.user_login" Then
                Web1.Document.All("/atg/userprofiling/NonProfileFormData.formData.user_login").SetAttribute("VALUE", EmailBox.Text)
                ' Setting Checked again when the box is already checked leaves the same state, so
                ' a page with several email fields ends like a page with one.
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "/meredith/profile/ForgotPasswordFormHandler.emailAddress" Then
                Web1.Document.All("/meredith/profile/ForgotPasswordFormHandler.emailAddress").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "app_email" Then
                Web1.Document.All("app_email").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "contact_mail" Then
                Web1.Document.All("contact_mail").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "contact_email" Then
                Web1.Document.All("contact_email").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "Contact_Mail" Then
                Web1.Document.All("Contact_Mail").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "Contact_Email" Then
                Web1.Document.All("Contact_Email").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "contactemail" Then
                Web1.Document.All("contactemail").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "Contact-Email" Then
                Web1.Document.All("Contact-Email").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "contact-email" Then
                Web1.Document.All("contact-email").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            ' The plain email spellings also set CheckBox1. A page whose only email input is named
            ' simply 'email' is enough to block the generic name fields that come after it.
            If elementID = "email" Then
                Web1.Document.All("email").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "Email" Then
                Web1.Document.All("Email").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "EMAIL" Then
                Web1.Document.All("EMAIL").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "E-mail" Then
                Web1.Document.All("E-mail").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "e-mail" Then
                Web1.Document.All("e-mail").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "E_mail" Then
                Web1.Document.All("E_mail").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "e_mail" Then
                Web1.Document.All("e_mail").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "email_Addr" Then
                Web1.Document.All("email_Addr").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "emailAddress" Then
                Web1.Document.All("emailAddress").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "email_address" Then
                Web1.Document.All("email_address").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "emailaddress" Then
                Web1.Document.All("emailaddress").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "EMAILADDRESS" Then
                Web1.Document.All("EMAILADDRESS").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "EMAIL_ADDRESS" Then
                Web1.Document.All("EMAIL_ADDRESS").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            ' The original-address field gets EmailBox too, like every other email entry.
            If elementID = "email_address_original" Then
                Web1.Document.All("email_address_original").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            ' Confirmation fields get the same EmailBox text as the main email field, so each pair
            ' on the page holds identical values.
            If elementID = "EMAIL_CONFIRM" Then
                Web1.Document.All("EMAIL_CONFIRM").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "Email_Confirm" Then
                Web1.Document.All("Email_Confirm").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "email_confirm" Then
                Web1.Document.All("email_confirm").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "confirm_email" Then
                Web1.Document.All("confirm_email").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "Confirm_Email" Then
                Web1.Document.All("Confirm_Email").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "CONFIRM_EMAIL" Then
                Web1.Document.All("CONFIRM_EMAIL").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "email_log" Then
                Web1.Document.All("email_log").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            ' The fv-prefixed email and confirm-email names are handled like the rest and also set
            ' CheckBox1.
            If elementID = "fvEmail" Then
                Web1.Document.All("fvEmail").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "fvConfirmEmail" Then
                Web1.Document.All("fvConfirmEmail").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            ' Bare 'mail' names are treated as email and also set CheckBox1.
            If elementID = "mail" Then
                Web1.Document.All("mail").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "Mail" Then
                Web1.Document.All("Mail").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "MAIL" Then
                Web1.Document.All("MAIL").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "useremail" Then
                Web1.Document.All("useremail").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "usremail" Then
                Web1.Document.All("usremail").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "usr_email" Then
                Web1.Document.All("usr_email").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "user-email" Then
                Web1.Document.All("user-email").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "user_email" Then
                Web1.Document.All("user_email").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "USEREMAIL" Then
                Web1.Document.All("USEREMAIL").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "USER-EMAIL" Then
                Web1.Document.All("USER-EMAIL").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "USER_EMAIL" Then
                Web1.Document.All("USER_EMAIL").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            ' validEmailAddress and the two sweeps_user email keys all get the same address, and
            ' each also sets CheckBox1.
            If elementID = "validEmailAddress" Then
                Web1.Document.All("validEmailAddress").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "sweeps_user[email]" Then
                Web1.Document.All("sweeps_user[email]").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            If elementID = "sweeps_user[email_2]" Then
                Web1.Document.All("sweeps_user[email_2]").SetAttribute("VALUE", EmailBox.Text)
                CheckBox1.CheckState = CheckState.Checked
            End If
            ' First-name fields read FirstNameBox alone. Unlike the full-name fields below, they
            ' are written even when the box is empty.
            If elementID = "First" Then
                Web1.Document.All("First").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            If elementID = "first" Then
                Web1.Document.All("first").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            If elementID = "firstname" Then
                Web1.Document.All("firstname").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            If elementID = "firstName" Then
                Web1.Document.All("firstName").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            If elementID = "FirstName" Then
                Web1.Document.All("FirstName").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            If elementID = "first_name" Then
                Web1.Document.All("first_name").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            If elementID = "first-name" Then
                Web1.Document.All("first-name").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            If elementID = "FIRST_NAME" Then
                Web1.Document.All("FIRST_NAME").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            If elementID = "FIRSTNAME" Then
                Web1.Document.All("FIRSTNAME").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            If elementID = "FNAME" Then
                Web1.Document.All("FNAME").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            If elementID = "Fname" Then
                Web1.Document.All("Fname").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            If elementID = "FName" Then
                Web1.Document.All("FName").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            If elementID = "first-name" Then
                Web1.Document.All("first-name").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            If elementID = "FIRST-NAME" Then
                Web1.Document.All("FIRST-NAME").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            If elementID = "fvFirstName" Then
                Web1.Document.All("fvFirstName").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            ' NAME-First and NAME_First match only by exact equality. They never trigger the
            ' generic NAME rule further down, and that rule never writes to them.
            If elementID = "NAME-First" Then
                Web1.Document.All("NAME-First").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            If elementID = "NAME_First" Then
                Web1.Document.All("NAME_First").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            ' The bracketed first-name key gets FirstNameBox alone, not the joined full name.
            If elementID = "sweeps_user[first_name]" Then
                Web1.Document.All("sweeps_user[first_name]").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            If elementID = "validFirstName" Then
                Web1.Document.All("validFirstName").SetAttribute("VALUE", FirstNameBox.Text)
            End If

            '-----------**LASTNAME**-----------'

            If elementID = "fullName" And fullname = "" = False Then
                Web1.Document.All("fullName").SetAttribute("VALUE", fullname)
            End If
            If elementID = "full_Name" And fullname = "" = False Then
                Web1.Document.All("full_Name").SetAttribute("VALUE", fullname)
            End If
            ' Every full-name spelling uses the same guard. 'Ann' with an empty last name still
            ' passes it as 'Ann ', since only the single-space case was cleared above.
            If elementID = "fullname" And fullname = "" = False Then
                Web1.Document.All("fullname").SetAttribute("VALUE", fullname)
            End If
            If elementID = "full_name" And fullname = "" = False Then
                Web1.Document.All("full_name").SetAttribute("VALUE", fullname)
            End If
            If elementID = "full-name" And fullname = "" = False Then
                Web1.Document.All("full-name").SetAttribute("VALUE", fullname)
            End If
            If elementID = "FullName" And fullname = "" = False Then
                Web1.Document.All("FullName").SetAttribute("VALUE", fullname)
            End If
            If elementID = "Full_Name" And fullname = "" = False Then
                Web1.Document.All("Full_Name").SetAttribute("VALUE", fullname)
            End If
            If elementID = "FULLNAME" And fullname = "" = False Then
                Web1.Document.All("FULLNAME").SetAttribute("VALUE", fullname)
            End If
            If elementID = "FULL_NAME" And fullname = "" = False Then
                Web1.Document.All("FULL_NAME").SetAttribute("VALUE", fullname)
            End If
            If elementID = "FULL-NAME" And fullname = "" = False Then
                Web1.Document.All("FULL-NAME").SetAttribute("VALUE", fullname)
            End If
            ' From here, last-name fields read LastnameBox only and are written whether it is
            ' empty or not, with no guard like the full-name fields have.
            If elementID = "fvLastName" Then
                Web1.Document.All("fvLastName").SetAttribute("VALUE", LastnameBox.Text)
            End If
            If elementID = "Last" Then
                Web1.Document.All("Last").SetAttribute("VALUE", LastnameBox.Text)
            End If
            If elementID = "last" Then
                Web1.Document.All("last").SetAttribute("VALUE", LastnameBox.Text)
            End If
            ' Each casing of the last-name spellings is its own entry. For example, 'Lastname',
            ' 'LASTNAME' and 'lastname' all appear, because the comparison does not fold case.
            If elementID = "Lastname" Then
                Web1.Document.All("Lastname").SetAttribute("VALUE", LastnameBox.Text)
            End If
            If elementID = "Last_Name" Then
                Web1.Document.All("Last_Name").SetAttribute("VALUE", LastnameBox.Text)
            End If
            If elementID = "LASTNAME" Then
                Web1.Document.All("LASTNAME").SetAttribute("VALUE", LastnameBox.Text)
            End If
            If elementID = "LAST_NAME" Then
                Web1.Document.All("LAST_NAME").SetAttribute("VALUE", LastnameBox.Text)
            End If
            If elementID = "Lname" Then
                Web1.Document.All("Lname").SetAttribute("VALUE", LastnameBox.Text)
            End If
            If elementID = "LName" Then
                Web1.Document.All("LName").SetAttribute("VALUE", LastnameBox.Text)
            End If
            If elementID = "Last-name" Then
                Web1.Document.All("Last-name").SetAttribute("VALUE", LastnameBox.Text)
            End If
            If elementID = "Last_name" Then
                Web1.Document.All("Last_name").SetAttribute("VALUE", LastnameBox.Text)
            End If
            If elementID = "last-name" Then
                Web1.Document.All("last-name").SetAttribute("VALUE", LastnameBox.Text)
            End If
            If elementID = "lastname" Then
                Web1.Document.All("lastname").SetAttribute("VALUE", LastnameBox.Text)
            End If
            If elementID = "lastName" Then
                Web1.Document.All("lastName").SetAttribute("VALUE", LastnameBox.Text)
            End If
            If elementID = "LastName" Then
                Web1.Document.All("LastName").SetAttribute("VALUE", LastnameBox.Text)
            End If
            If elementID = "last_name" Then
                Web1.Document.All("last_name").SetAttribute("VALUE", LastnameBox.Text)
            End If
            If elementID = "lname" Then
                Web1.Document.All("lname").SetAttribute("VALUE", LastnameBox.Text)
            End If
            If elementID = "sweeps_user[last_name]" Then
                Web1.Document.All("sweeps_user[last_name]").SetAttribute("VALUE", LastnameBox.Text)
            End If

            '-----------**FULLNAME**-----------'

            If elementID = "NAME" And fullname = "" = False And CheckBox1.CheckState = CheckState.Unchecked Then
                Web1.Document.All("NAME").SetAttribute("VALUE", fullname)
            End If
            ' The lowercase and mixed-case spellings use the same three-part test: the exact name,
            ' a non-empty fullname, and an unchecked CheckBox1.
            If elementID = "name" And fullname = "" = False And CheckBox1.CheckState = CheckState.Unchecked Then
                Web1.Document.All("name").SetAttribute("VALUE", fullname)
            End If
            If elementID = "Name" And fullname = "" = False And CheckBox1.CheckState = CheckState.Unchecked Then
                Web1.Document.All("Name").SetAttribute("VALUE", fullname)
            End If

            '-----------**PHONE**-----------'

            If elementID = "fvEvePhone" Then
                Web1.Document.All("fvEvePhone").SetAttribute("VALUE", PhoneBox.Text)
            End If
            If elementID = "fvPhone" Then
                Web1.Document.All("fvPhone").SetAttribute("VALUE", PhoneBox.Text)
            End If
            If elementID = "phone" Then
                Web1.Document.All("phone").SetAttribute("VALUE", PhoneBox.Text)
            End If
            If elementID = "PHONE" Then
                Web1.Document.All("PHONE").SetAttribute("VALUE", PhoneBox.Text)
            End If
            If elementID = "Phone" Then
                Web1.Document.All("Phone").SetAttribute("VALUE", PhoneBox.Text)
            End If
            ' The 'fone' spellings are treated as phone fields and also get the whole box text.
            If elementID = "fone" Then
                Web1.Document.All("fone").SetAttribute("VALUE", PhoneBox.Text)
            End If
            If elementID = "Fone" Then
                Web1.Document.All("Fone").SetAttribute("VALUE", PhoneBox.Text)
            End If
            If elementID = "FONE" Then
                Web1.Document.All("FONE").SetAttribute("VALUE", PhoneBox.Text)
            End If
            If elementID = "Phonenumber" Then
                Web1.Document.All("Phonenumber").SetAttribute("VALUE", PhoneBox.Text)
            End If
            If elementID = "PhoneNumber" Then
                Web1.Document.All("PhoneNumber").SetAttribute("VALUE", PhoneBox.Text)
            End If
            If elementID = "Phone_Number" Then
                Web1.Document.All("Phone_Number").SetAttribute("VALUE", PhoneBox.Text)
            End If
            If elementID = "Phone-Number" Then
                Web1.Document.All("Phone-Number").SetAttribute("VALUE", PhoneBox.Text)
            End If
            If elementID = "PHONENUMBER" Then
                Web1.Document.All("PHONENUMBER").SetAttribute("VALUE", PhoneBox.Text)
            End If
            If elementID = "PHONE-NUMBER" Then
                Web1.Document.All("PHONE-NUMBER").SetAttribute("VALUE", PhoneBox.Text)
            End If
            If elementID = "PHONE_NUMBER" Then
                Web1.Document.All("PHONE_NUMBER").SetAttribute("VALUE", PhoneBox.Text)
            End If
            ' Area-code names get phonestart, so '5551234567' puts '555' here. Left counts from
            ' the start, so a leading '(' as in '(555)...' would shift this slice to '(55'.
            If elementID = "PHONE_AREA_CODE" Then
                Web1.Document.All("PHONE_AREA_CODE").SetAttribute("VALUE", phonestart)
            End If
            If elementID = "AREA_CODE" Then
                Web1.Document.All("AREA_CODE").SetAttribute("VALUE", phonestart)
            End If
            If elementID = "area_code" Then
                Web1.Document.All("area_code").SetAttribute("VALUE", phonestart)
            End If
            If elementID = "area_code" Then
                Web1.Document.All("area_code").SetAttribute("VALUE", phonestart)
            End If
            ' Exchange fields get phonemid, '123' in the ten-digit example. This is the slice that
            ' goes wrong first when the box holds separators.
            If elementID = "exchange" Then
                Web1.Document.All("exchange").SetAttribute("VALUE", phonemid)
            End If
            If elementID = "Exchange" Then
                Web1.Document.All("Exchange").SetAttribute("VALUE", phonemid)
            End If
            If elementID = "EXCHANGE" Then
                Web1.Document.All("EXCHANGE").SetAttribute("VALUE", phonemid)
            End If
            If elementID = "PHONE_EXCHANGE" Then
                Web1.Document.All("PHONE_EXCHANGE").SetAttribute("VALUE", phonemid)
            End If
            If elementID = "Phone_Exchange" Then
                Web1.Document.All("Phone_Exchange").SetAttribute("VALUE", phonemid)
            End If
            If elementID = "phone_exchange" Then
                Web1.Document.All("phone_exchange").SetAttribute("VALUE", phonemid)
            End If
            ' Ending fields get phonelast, the last four characters, '4567'. Right counts from the
            ' end, so this slice stays correct even with separators such as '555-123-4567'.
            If elementID = "PHONE_ENDING" Then
                Web1.Document.All("PHONE_ENDING").SetAttribute("VALUE", phonelast)
            End If
            If elementID = "phone_ending" Then
                Web1.Document.All("phone_ending").SetAttribute("VALUE", phonelast)
            End If
            ' The bracketed phone key gets the whole box text, not the slices.
            If elementID = "sweeps_user[phone]" Then
                Web1.Document.All("sweeps_user[phone]").SetAttribute("VALUE", PhoneBox.Text)
            End If

            '-----------**WEBSITE**-----------'
            If elementID = "site" Then
                Web1.Document.All("site").SetAttribute("VALUE", WebsiteBox.Text)
            End If
            If elementID = "Site" Then
                Web1.Document.All("Site").SetAttribute("VALUE", WebsiteBox.Text)
            End If
            If elementID = "SITE" Then
                Web1.Document.All("SITE").SetAttribute("VALUE", WebsiteBox.Text)
            End If
            If elementID = "WEBSITE" Then
                Web1.Document.All("WEBSITE").SetAttribute("VALUE", WebsiteBox.Text)
            End If
            If elementID = "WEB_SITE" Then
                Web1.Document.All("WEB_SITE").SetAttribute("VALUE", WebsiteBox.Text)
            End If
            ' As with the other groups, each casing and separator variant of website is its own
            ' entry.
            If elementID = "Website" Then
                Web1.Document.All("Website").SetAttribute("VALUE", WebsiteBox.Text)
            End If
            If elementID = "Web_site" Then
                Web1.Document.All("Web_site").SetAttribute("VALUE", WebsiteBox.Text)
            End If
            If elementID = "WebSite" Then
                Web1.Document.All("WebSite").SetAttribute("VALUE", WebsiteBox.Text)
            End If
            If elementID = "Web_Site" Then
                Web1.Document.All("Web_Site").SetAttribute("VALUE", WebsiteBox.Text)
            End If
            If elementID = "website" Then
                Web1.Document.All("website").SetAttribute("VALUE", WebsiteBox.Text)
            End If
            If elementID = "webSite" Then
                Web1.Document.All("webSite").SetAttribute("VALUE", WebsiteBox.Text)
            End If

            '-----------**ZIPCODES**----------'

            If elementID = "fvZip" Then
                Web1.Document.All("fvZip").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementID = "zipcode" Then
                Web1.Document.All("zipcode").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementID = "zip" Then
                Web1.Document.All("zip").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementID = "ZIP" Then
                Web1.Document.All("ZIP").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementID = "Zip" Then
                Web1.Document.All("Zip").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementID = "zip-code" Then
                Web1.Document.All("zip-code").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementID = "zip_code" Then
                Web1.Document.All("zip_code").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementID = "Zipcode" Then
                Web1.Document.All("Zipcode").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementID = "ZipCode" Then
                Web1.Document.All("ZipCode").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementID = "zip_code" Then
                Web1.Document.All("zip_code").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementID = "ZIPCODE" Then
                Web1.Document.All("ZIPCODE").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementID = "ZIP_CODE" Then
                Web1.Document.All("ZIP_CODE").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementID = "ZIP-CODE" Then
                Web1.Document.All("ZIP-CODE").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            ' The short 'zcode' names also take the zip box.
            If elementID = "zcode" Then
                Web1.Document.All("zcode").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementID = "Zcode" Then
                Web1.Document.All("Zcode").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            ' Postal-code names share ZipCodeBox with the zip names. A page with both fields gets
            ' the same value in each.
            If elementID = "postal_code" Then
                Web1.Document.All("postal_code").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementID = "postal-code" Then
                Web1.Document.All("postal-code").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementID = "postalcode" Then
                Web1.Document.All("postalcode").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementID = "POSTALCODE" Then
                Web1.Document.All("POSTALCODE").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementID = "POSTAL-CODE" Then
                Web1.Document.All("POSTAL-CODE").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementID = "POSTAL_CODE" Then
                Web1.Document.All("POSTAL_CODE").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementID = "sweeps_user[zip_code]" Then
                Web1.Document.All("sweeps_user[zip_code]").SetAttribute("VALUE", ZipCodeBox.Text)
            End If

        Next

        ' Second pass: the page's inputs are collected again and matched on the id attribute
        ' instead of name. It reaches fields whose name is missing or not listed but whose id is,
        ' plus spellings absent from the first pass such as 'eMail', 'Address1' and
        ' 'telephonenumber'. A field matched in both passes is written twice from the same box,
        ' and this later write is the one that stands.
        Dim allinputs2 As HtmlElementCollection
        allinputs2 = Web1.Document.GetElementsByTagName("input")
        Dim elementid2 As String
        For Each element As HtmlElement In allinputs2
            ' An input without an id gives an empty string and matches nothing, just as a missing
            ' name does in the first pass.
            elementid2 = element.GetAttribute("id")
            ' Area-code ids get phonestart. This pass has no exchange or ending entries, so a page
            ' that marks its split phone fields only by id gets the area code but not the other
            ' two slices.
            If elementid2 = "areacode" Then
                Web1.Document.All("areacode").SetAttribute("VALUE", phonestart)
            End If
            If elementid2 = "Areacode" Then
                Web1.Document.All("Areacode").SetAttribute("VALUE", phonestart)
            End If
            If elementid2 = "areaCode" Then
                Web1.Document.All("areaCode").SetAttribute("VALUE", phonestart)
            End If
            If elementid2 = "AREACODE" Then
                Web1.Document.All("AREACODE").SetAttribute("VALUE", phonestart)
            End If
            If elementid2 = "area_code" Then
                Web1.Document.All("area_code").SetAttribute("VALUE", phonestart)
            End If
            If elementid2 = "Area_code" Then
                Web1.Document.All("Area_code").SetAttribute("VALUE", phonestart)
            End If
            If elementid2 = "area_Code" Then
                Web1.Document.All("area_Code").SetAttribute("VALUE", phonestart)
            End If
            If elementid2 = "AREA_CODE" Then
                Web1.Document.All("AREA_CODE").SetAttribute("VALUE", phonestart)
            End If
            ' Address ids take the first address line. This pass has no apartment, street,
            ' website, full-name or generic name entries, so those fields are filled only when
            ' their name matches in the first pass.
            If elementid2 = "address" Then
                Web1.Document.All("address").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            If elementid2 = "Address" Then
                Web1.Document.All("Address").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            If elementid2 = "ADDRESS" Then
                Web1.Document.All("ADDRESS").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            If elementid2 = "address1" Then
                Web1.Document.All("address1").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            If elementid2 = "Address1" Then
                Web1.Document.All("Address1").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            If elementid2 = "ADDRESS1" Then
                Web1.Document.All("ADDRESS1").SetAttribute("VALUE", StreetAdrBoxone.Text)
            End If
            If elementid2 = "city" Then
                Web1.Document.All("city").SetAttribute("VALUE", CityBox.Text)
            End If
            If elementid2 = "City" Then
                Web1.Document.All("City").SetAttribute("VALUE", CityBox.Text)
            End If
            If elementid2 = "CITY" Then
                Web1.Document.All("CITY").SetAttribute("VALUE", CityBox.Text)
            End If
            ' Email ids are written without touching CheckBox1, unlike the first pass. A page
            ' whose email field is found only by id leaves the flag as it was, and the generic
            ' name fields were decided before this loop began in any case.
            If elementid2 = "email" Then
                Web1.Document.All("email").SetAttribute("VALUE", EmailBox.Text)
            End If
            If elementid2 = "Email" Then
                Web1.Document.All("Email").SetAttribute("VALUE", EmailBox.Text)
            End If
            If elementid2 = "eMail" Then
                Web1.Document.All("eMail").SetAttribute("VALUE", EmailBox.Text)
            End If
            If elementid2 = "e-mail" Then
                Web1.Document.All("e-mail").SetAttribute("VALUE", EmailBox.Text)
            End If
            If elementid2 = "E-mail" Then
                Web1.Document.All("E-mail").SetAttribute("VALUE", EmailBox.Text)
            End If
            If elementid2 = "E-Mail" Then
                Web1.Document.All("E-Mail").SetAttribute("VALUE", EmailBox.Text)
            End If
            If elementid2 = "EMail" Then
                Web1.Document.All("EMail").SetAttribute("VALUE", EmailBox.Text)
            End If
            ' The email-address spellings here include casings the name pass lacks, such as
            ' 'EmailAddress' and 'Emailaddress'.
            If elementid2 = "emailaddress" Then
                Web1.Document.All("emailaddress").SetAttribute("VALUE", EmailBox.Text)
            End If
            If elementid2 = "Emailaddress" Then
                Web1.Document.All("Emailaddress").SetAttribute("VALUE", EmailBox.Text)
            End If
            If elementid2 = "emailAddress" Then
                Web1.Document.All("emailAddress").SetAttribute("VALUE", EmailBox.Text)
            End If
            If elementid2 = "EmailAddress" Then
                Web1.Document.All("EmailAddress").SetAttribute("VALUE", EmailBox.Text)
            End If
            If elementid2 = "EMAILADDRESS" Then
                Web1.Document.All("EMAILADDRESS").SetAttribute("VALUE", EmailBox.Text)
            End If
            If elementid2 = "reg_field_email" Then
                Web1.Document.All("reg_field_email").SetAttribute("VALUE", EmailBox.Text)
            End If
            ' First-name ids read FirstNameBox alone and are written unguarded, so an empty box
            ' writes an empty value here too.
            If elementid2 = "firstname" Then
                Web1.Document.All("firstname").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            If elementid2 = "Firstname" Then
                Web1.Document.All("Firstname").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            If elementid2 = "firstName" Then
                Web1.Document.All("firstName").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            If elementid2 = "FirstName" Then
                Web1.Document.All("FirstName").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            If elementid2 = "FIRSTNAME" Then
                Web1.Document.All("FIRSTNAME").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            If elementid2 = "validFirstName" Then
                Web1.Document.All("validFirstName").SetAttribute("VALUE", FirstNameBox.Text)
            End If
            ' Last-name ids read LastnameBox alone, under the same unguarded rule.
            If elementid2 = "lastname" Then
                Web1.Document.All("lastname").SetAttribute("VALUE", LastnameBox.Text)
            End If
            If elementid2 = "Lastname" Then
                Web1.Document.All("Lastname").SetAttribute("VALUE", LastnameBox.Text)
            End If
            If elementid2 = "lastName" Then
                Web1.Document.All("lastName").SetAttribute("VALUE", LastnameBox.Text)
            End If
            If elementid2 = "LastName" Then
                Web1.Document.All("LastName").SetAttribute("VALUE", LastnameBox.Text)
            End If
            If elementid2 = "LASTNAME" Then
                Web1.Document.All("LASTNAME").SetAttribute("VALUE", LastnameBox.Text)
            End If


            ' Zip ids read ZipCodeBox unchanged, the same as the name-based zip entries.
            If elementid2 = "zip" Then
                Web1.Document.All("zip").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementid2 = "Zip" Then
                Web1.Document.All("Zip").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementid2 = "ZIP" Then
                Web1.Document.All("ZIP").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementid2 = "zipcode" Then
                Web1.Document.All("zipcode").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementid2 = "Zipcode" Then
                Web1.Document.All("Zipcode").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementid2 = "zipCode" Then
                Web1.Document.All("zipCode").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementid2 = "ZipCode" Then
                Web1.Document.All("ZipCode").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementid2 = "ZIPCODE" Then
                Web1.Document.All("ZIPCODE").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            ' Postal-code ids also take ZipCodeBox.
            If elementid2 = "postalcode" Then
                Web1.Document.All("postalcode").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementid2 = "Postalcode" Then
                Web1.Document.All("Postalcode").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementid2 = "postalCode" Then
                Web1.Document.All("postalCode").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementid2 = "PostalCode" Then
                Web1.Document.All("PostalCode").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementid2 = "POSTALCODE" Then
                Web1.Document.All("POSTALCODE").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            If elementid2 = "POSTALCODE" Then
                Web1.Document.All("POSTALCODE").SetAttribute("VALUE", ZipCodeBox.Text)
            End If
            ' Phone ids get the whole box text, not the slices, including any separators typed.
            If elementid2 = "phone" Then
                Web1.Document.All("phone").SetAttribute("VALUE", PhoneBox.Text)
            End If
            If elementid2 = "Phone" Then
                Web1.Document.All("Phone").SetAttribute("VALUE", PhoneBox.Text)
            End If
            If elementid2 = "PHONE" Then
                Web1.Document.All("PHONE").SetAttribute("VALUE", PhoneBox.Text)
            End If
            If elementid2 = "phonenumber" Then
                Web1.Document.All("phonenumber").SetAttribute("VALUE", PhoneBox.Text)
            End If
            If elementid2 = "Phonenumber" Then
                Web1.Document.All("Phonenumber").SetAttribute("VALUE", PhoneBox.Text)
            End If
            If elementid2 = "phoneNumber" Then
                Web1.Document.All("phoneNumber").SetAttribute("VALUE", PhoneBox.Text)
            End If
            If elementid2 = "PhoneNumber" Then
                Web1.Document.All("PhoneNumber").SetAttribute("VALUE", PhoneBox.Text)
            End If
            If elementid2 = "PHONENUMBER" Then
                Web1.Document.All("PHONENUMBER").SetAttribute("VALUE", PhoneBox.Text)
            End If
            ' Telephone-number spellings are matched only by id. The first pass has none of them.
            If elementid2 = "telephonenumber" Then
                Web1.Document.All("telephonenumber").SetAttribute("VALUE", PhoneBox.Text)
            End If
            If elementid2 = "Telephonenumber" Then
                Web1.Document.All("Telephonenumber").SetAttribute("VALUE", PhoneBox.Text)
            End If
            If elementid2 = "TelephoneNumber" Then
                Web1.Document.All("TelephoneNumber").SetAttribute("VALUE", PhoneBox.Text)
            End If
            If elementid2 = "TELEPHONENUMBER" Then
                Web1.Document.All("TELEPHONENUMBER").SetAttribute("VALUE", PhoneBox.Text)
            End If

            ' The hyphenated upper-case telephone id is the last entry. An id with any other
            ' casing of it matches nothing.
            If elementid2 = "TELEPHONE-NUMBER" Then
                Web1.Document.All("TELEPHONE-NUMBER").SetAttribute("VALUE", PhoneBox.Text)
            End If


        Next
        ' selectstate runs only after both passes have written their values, and checkthebox runs
        ' after it. Each runs once per call, whatever the passes matched.
        selectstate()
        ' At this point CheckBox1 is Checked if the first pass filled any email field by name
        ' during this call, or if it was already checked on entry. Otherwise it is still
        ' unchecked.
        checkthebox()
    End Sub


End Class
