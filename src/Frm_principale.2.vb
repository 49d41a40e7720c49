' Builds EPP request XML from fixed templates and drives the main window's layout and view
' switching. GetXML maps a command key to a template string whose bracketed tokens, such as
' [DOMAIN] and [CLIENTTRID], are not filled in here and must be replaced before the text is a
' usable request. The resize handler sizes TextBox1 and WebView21 from the form's size, with
' ctrlnum keeping each size at 1 or more. CmdModTxt and CmdModXML switch between the web view and
' the XML text view, and VerificaXML controls whether CmdSendEPP can be seen. The file also has
' helpers for the working-directory path and for starting Timer1.
Imports MailKit.Security
Imports MimeKit
Imports MailKit.Net.Imap
Imports MailKit
Imports MailKit.Net.Smtp
Imports System.Net.Security
Imports System.Security
Imports System.Security.Authentication
Imports System.Security.Cryptography.X509Certificates
Imports MailKit.Search

Partial Public Class Frm_principale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' comando is an Object matched against string literals, so any value whose text equals a key
    ''' selects that template; a key that matches no case yields an empty string, which callers
    ''' should treat as an unknown command rather than as XML.
    ''' </summary>
    Function GetXML(ByVal comando As Object) As String
        Select Case comando
            Case "hello"
                ' The greeting is the only template with no command wrapper and no clTRID, so a
                ' pass that replaces [CLIENTTRID] changes nothing here.
                Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?><epp xmlns=""urn:ietf:params:xml:ns:epp-1.0""><hello/></epp>"
            Case "login"
                ' Login carries [EPPUSERNAME] and [EPPPASSWORD] and declares the contact and
                ' domain objects plus the nic.it extcon, extdom and extepp extensions and rgp;
                ' like hello, it has no clTRID element.
                Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>
<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"">
<command>
<login>
<clID>[EPPUSERNAME]</clID>
<pw>[EPPPASSWORD]</pw>
<options>
<version>1.0</version>
<lang>it</lang>
</options>
<svcs>
<objURI>urn:ietf:params:xml:ns:contact-1.0</objURI>
<objURI>urn:ietf:params:xml:ns:domain-1.0</objURI>
<svcExtension>
<extURI>http://www.nic.it/ITNIC-EPP/extepp-2.0</extURI>
<extURI>http://www.nic.it/ITNIC-EPP/extcon-1.0</extURI>
<extURI>http://www.nic.it/ITNIC-EPP/extdom-2.0</extURI>
<extURI>urn:ietf:params:xml:ns:rgp-1.0</extURI>
</svcExtension>
</svcs>
</login>
</command>
</epp>"
            Case "logout"
                ' Logout needs only [CLIENTTRID] to be replaced.
                Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>
<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xsi:schemaLocation=""urn:ietf:params:xml:ns:epp-1.0 epp-1.0.xsd"">
<command>
<logout/>
<clTRID>[CLIENTTRID]</clTRID>
</command>
</epp>"
            Case "new-password"
                ' This is the login template with an extra newPW element for [NEWPASSWORD]; its
                ' service list is a separate literal, so editing the login case does not change
                ' this one.
                Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>
<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"">
<command>
<login>
<clID>[EPPUSERNAME]</clID>
<pw>[EPPPASSWORD]</pw>
<newPW>[NEWPASSWORD]</newPW>
<options>
<version>1.0</version>
<lang>it</lang>
</options>
<svcs>
<objURI>urn:ietf:params:xml:ns:contact-1.0</objURI>
<objURI>urn:ietf:params:xml:ns:domain-1.0</objURI>
<svcExtension>
<extURI>http://www.nic.it/ITNIC-EPP/extepp-2.0</extURI>
<extURI>http://www.nic.it/ITNIC-EPP/extcon-1.0</extURI>
<extURI>http://www.nic.it/ITNIC-EPP/extdom-2.0</extURI>
<extURI>urn:ietf:params:xml:ns:rgp-1.0</extURI>
</svcExtension>
</svcs>
</login>
</command>
</epp>"

            Case "info-contact"
                ' Contact info needs [CONTACT-ID] and [CLIENTTRID].
                Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>
<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xsi:schemaLocation=""urn:ietf:params:xml:ns:epp-1.0 epp-1.0.xsd"">
<command>
<info>
<contact:info xmlns:contact=""urn:ietf:params:xml:ns:contact-1.0"" xsi:schemaLocation=""urn:ietf:params:xml:ns:contact-1.0 contact-1.0.xsd"">
<contact:id>[CONTACT-ID]</contact:id>
</contact:info>
</info>
<clTRID>[CLIENTTRID]</clTRID>
</command>
</epp>"
            Case "check-contact"
                ' Unlike most templates here, this one declares no xsi namespace or
                ' schemaLocation, only the contact namespace.
                Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>
<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"">
<command>
<check>
<contact:check xmlns:contact=""urn:ietf:params:xml:ns:contact-1.0"">
<contact:id>[CONTACT-ID]</contact:id>
</contact:check>
</check>
<clTRID>[CLIENTTRID]</clTRID>
</command>
</epp>"
            Case "create-contact"
                ' Besides [CONTACT-ID] and [CLIENTTRID], this needs the name, organisation,
                ' address, [TELEPHONE], [EMAIL] and [PUBBLISH] tokens; the voice extension
                ' attribute and the authInfo password are written empty in the literal itself.
                Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>
<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xsi:schemaLocation=""urn:ietf:params:xml:ns:epp-1.0 epp-1.0.xsd"">
<command>
<create>
<contact:create xmlns:contact=""urn:ietf:params:xml:ns:contact-1.0"" xsi:schemaLocation=""urn:ietf:params:xml:ns:contact-1.0 contact-1.0.xsd"">
<contact:id>[CONTACT-ID]</contact:id>
<contact:postalInfo type=""loc"">
<contact:name>[CONTACT-NAME]</contact:name>
<contact:org>[CONTACT-ORG]</contact:org>
<contact:addr>
<contact:street>[ADDRESS]</contact:street>
<contact:city>[CITY]</contact:city>
<contact:sp>[STATE]</contact:sp>
<contact:pc>[ZIPCODE]</contact:pc>
<contact:cc>[COUNTRY]</contact:cc>
</contact:addr>
</contact:postalInfo>
<contact:voice x="""">[TELEPHONE]</contact:voice>
<contact:email>[EMAIL]</contact:email>
<contact:authInfo>
<contact:pw></contact:pw>
</contact:authInfo>
</contact:create>
</create>
<extension>
<extcon:create xmlns:extcon=""http://www.nic.it/ITNIC-EPP/extcon-1.0"" xsi:schemaLocation=""http://www.nic.it/ITNIC-EPP/extcon-1.0 extcon-1.0.xsd"">
<extcon:consentForPublishing>[PUBBLISH]</extcon:consentForPublishing>
</extcon:create>
</extension>
<clTRID>[CLIENTTRID]</clTRID>
</command>
</epp>"

            Case "create-registrant"
                ' Identical to create-contact except that the extcon block also holds a registrant
                ' section filled from [CONTACT-NT], [CONTACT-TYPE] and [CONTACT-CF], so changes to
                ' shared parts must be made in both literals.
                Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>
<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xsi:schemaLocation=""urn:ietf:params:xml:ns:epp-1.0 epp-1.0.xsd"">
<command>
<create>
<contact:create xmlns:contact=""urn:ietf:params:xml:ns:contact-1.0"" xsi:schemaLocation=""urn:ietf:params:xml:ns:contact-1.0 contact-1.0.xsd"">
<contact:id>[CONTACT-ID]</contact:id>
<contact:postalInfo type=""loc"">
<contact:name>[CONTACT-NAME]</contact:name>
<contact:org>[CONTACT-ORG]</contact:org>
<contact:addr>
<contact:street>[ADDRESS]</contact:street>
<contact:city>[CITY]</contact:city>
<contact:sp>[STATE]</contact:sp>
<contact:pc>[ZIPCODE]</contact:pc>
<contact:cc>[COUNTRY]</contact:cc>
</contact:addr>
</contact:postalInfo>
<contact:voice x="""">[TELEPHONE]</contact:voice>
<contact:email>[EMAIL]</contact:email>
<contact:authInfo>
<contact:pw></contact:pw>
</contact:authInfo>
</contact:create>
</create>
<extension>
<extcon:create xmlns:extcon=""http://www.nic.it/ITNIC-EPP/extcon-1.0"" xsi:schemaLocation=""http://www.nic.it/ITNIC-EPP/extcon-1.0 extcon-1.0.xsd"">
<extcon:consentForPublishing>[PUBBLISH]</extcon:consentForPublishing>
<extcon:registrant>
<extcon:nationalityCode>[CONTACT-NT]</extcon:nationalityCode>
<extcon:entityType>[CONTACT-TYPE]</extcon:entityType>
<extcon:regCode>[CONTACT-CF]</extcon:regCode>
</extcon:registrant>
</extcon:create>
</extension>
<clTRID>[CLIENTTRID]</clTRID>
</command>
</epp>"

            Case "update-contact"
                ' [NOMEORG] sits bare inside postalInfo rather than inside an element, so it must
                ' be replaced with whole XML elements, not a plain value; [PUBBLISH] must be
                ' matched with that exact spelling.
                Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>
<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xsi:schemaLocation=""urn:ietf:params:xml:ns:epp-1.0 epp-1.0.xsd"">
<command>
<update>
<contact:update xmlns:contact=""urn:ietf:params:xml:ns:contact-1.0"" xsi:schemaLocation=""urn:ietf:params:xml:ns:contact-1.0 contact-1.0.xsd"">
<contact:id>[CONTACT-ID]</contact:id>

<contact:chg>

<contact:postalInfo type=""loc"">
[NOMEORG]
<contact:addr>
<contact:street>[ADDRESS]</contact:street>
<contact:city>[CITY]</contact:city>
<contact:sp>[STATE]</contact:sp>
<contact:pc>[ZIPCODE]</contact:pc>
<contact:cc>[COUNTRY]</contact:cc>
</contact:addr>
</contact:postalInfo>
<contact:voice x="""">[TELEPHONE]</contact:voice>
<contact:email>[EMAIL]</contact:email>
<contact:authInfo>
<contact:pw></contact:pw>
</contact:authInfo>
</contact:chg>
</contact:update>
</update>
<extension>
<extcon:update xmlns:extcon=""http://www.nic.it/ITNIC-EPP/extcon-1.0"" xsi:schemaLocation=""http://www.nic.it/ITNIC-EPP/extcon-1.0 extcon-1.0.xsd"">
<extcon:consentForPublishing>[PUBBLISH]</extcon:consentForPublishing>

</extcon:update>
</extension>
<clTRID>[CLIENTTRID]</clTRID>
</command>
</epp>"
            Case "delete-contact"
                ' Contact delete needs only [CONTACT-ID] and [CLIENTTRID].
                Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>
<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xsi:schemaLocation=""urn:ietf:params:xml:ns:epp-1.0 epp-1.0.xsd"">
<command>
<delete>
<contact:delete xmlns:contact=""urn:ietf:params:xml:ns:contact-1.0"" xsi:schemaLocation=""urn:ietf:params:xml:ns:contact-1.0 contact-1.0.xsd"">
<contact:id>[CONTACT-ID]</contact:id>
</contact:delete>
</delete>
<clTRID>[CLIENTTRID]</clTRID>
</command>
</epp>"

            Case "check-domain"
                ' Domain check takes one [DOMAIN] name per request.
                Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>
<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xsi:schemaLocation=""urn:ietf:params:xml:ns:epp-1.0 epp-1.0.xsd"">
<command>
<check>
<domain:check xmlns:domain=""urn:ietf:params:xml:ns:domain-1.0"" xsi:schemaLocation=""urn:ietf:params:xml:ns:domain-1.0 domain-1.0.xsd"">
<domain:name>[DOMAIN]</domain:name>
</domain:check>
</check>
<clTRID>[CLIENTTRID]</clTRID>
</command>
</epp>"

            Case "info-domain"
                ' hosts="all" asks for all host data, and the extdom infContacts extension with
                ' op="registrant" asks for the registrant's contact details; the line breaks
                ' inside that element are whitespace between attributes and do not change the XML.
                Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>
<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xsi:schemaLocation=""urn:ietf:params:xml:ns:epp-1.0 epp-1.0.xsd"">
<command>
<info>
<domain:info xmlns:domain=""urn:ietf:params:xml:ns:domain-1.0"" xsi:schemaLocation=""urn:ietf:params:xml:ns:domain-1.0 domain-1.0.xsd"">
<domain:name hosts=""all"">[DOMAIN]</domain:name>
</domain:info>
</info>
 <extension>
 <extdom:infContacts op=""registrant""
 xmlns:extdom=""http://www.nic.it/ITNIC-EPP/extdom-2.0""
 xsi:schemaLocation=""http://www.nic.it/ITNIC-EPP/extdom-2.0
 extdom-2.0.xsd""/>
 </extension>
<clTRID>[CLIENTTRID]</clTRID>
</command>
</epp>"

            Case "create-domain-6dns"
                ' The period is fixed at one year in the literal. [NS] sits bare inside domain:ns,
                ' so it is replaced by ready-made nameserver XML rather than a single value, while
                ' [REGISTRANT-ID] and [AUTHCODE] are plain values.
                Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>
<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xsi:schemaLocation=""urn:ietf:params:xml:ns:epp-1.0 epp-1.0.xsd"">
<command>
<create>
<domain:create xmlns:domain=""urn:ietf:params:xml:ns:domain-1.0"" xsi:schemaLocation=""urn:ietf:params:xml:ns:domain-1.0 domain-1.0.xsd"">
<domain:name>[DOMAIN]</domain:name>
<domain:period unit=""y"">1</domain:period>
<domain:ns>
[NS]
</domain:ns>
<domain:registrant>[REGISTRANT-ID]</domain:registrant>
<domain:authInfo>
<domain:pw>[AUTHCODE]</domain:pw>
</domain:authInfo>
</domain:create>
</create>
<clTRID>[CLIENTTRID]</clTRID>
</command>
</epp>"

            Case "change-admin-registrant"
                ' [ADDREMCONTACT] and [CHANGEREG] are slots for whole XML fragments; if both are
                ' replaced with empty text the update carries only the domain name.
                Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>
<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance""
 xsi:schemaLocation=""urn:ietf:params:xml:ns:epp-1.0 epp-1.0.xsd"">
<command>
<update>
<domain:update xmlns:domain=""urn:ietf:params:xml:ns:domain-1.0"" xsi:schemaLocation=""urn:ietf:params:xml:ns:domain-1.0 domain-1.0.xsd"">
<domain:name>[DOMAIN]</domain:name>
[ADDREMCONTACT]
[CHANGEREG]
</domain:update>
</update>
<clTRID>[CLIENTTRID]</clTRID>
</command>
</epp>"

            Case "update-nameserver"
                ' [ADDNAMESERVER] and [REMNAMESERVER] are also whole-fragment slots, and either
                ' one can be replaced with empty text to only add or only remove nameservers; the
                ' blank lines around them are insignificant whitespace.
                Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>
<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance""  xsi:schemaLocation=""urn:ietf:params:xml:ns:epp-1.0 epp-1.0.xsd"">
<command>
<update>
<domain:update xmlns:domain=""urn:ietf:params:xml:ns:domain-1.0"" xsi:schemaLocation=""urn:ietf:params:xml:ns:domain-1.0 domain-1.0.xsd"">
<domain:name>[DOMAIN]</domain:name>

[ADDNAMESERVER]

[REMNAMESERVER]

</domain:update>
</update>
<clTRID>[CLIENTTRID]</clTRID>
</command>
</epp>"
            Case "delete-domain"
                ' Domain delete needs only [DOMAIN] and [CLIENTTRID].
                Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>
<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xsi:schemaLocation=""urn:ietf:params:xml:ns:epp-1.0 epp-1.0.xsd"">
<command>
<delete>
<domain:delete xmlns:domain=""urn:ietf:params:xml:ns:domain-1.0"" xsi:schemaLocation=""urn:ietf:params:xml:ns:domain-1.0 domain-1.0.xsd"">
<domain:name>[DOMAIN]</domain:name>
</domain:delete>
</delete>
<clTRID>[CLIENTTRID]</clTRID>
</command>
</epp>"

            Case "restore-domain"
                ' The empty domain:chg keeps the update well formed, and the rgp extension with
                ' restore op="request" carries the actual restore request.
                Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>
<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xsi:schemaLocation=""urn:ietf:params:xml:ns:epp-1.0 epp-1.0.xsd"">
<command>
<update>
<domain:update xmlns:domain=""urn:ietf:params:xml:ns:domain-1.0"" xsi:schemaLocation=""urn:ietf:params:xml:ns:domain-1.0 domain-1.0.xsd"">
<domain:name>[DOMAIN]</domain:name>
<domain:chg/>
</domain:update>
</update>
<extension>
<rgp:update xmlns:rgp=""urn:ietf:params:xml:ns:rgp-1.0"" xsi:schemaLocation=""urn:ietf:params:xml:ns:rgp-1.0 rgp-1.0.xsd"">
<rgp:restore op=""request""/>
</rgp:update>
</extension>
<clTRID>[CLIENTTRID]</clTRID>
</command>
</epp>"
            Case "set-status"
                ' [DOMAINSTATUS] is placed inside a double-quoted attribute value, so the
                ' replacement text must not contain a double quote.
                Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>
<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xsi:schemaLocation=""urn:ietf:params:xml:ns:epp-1.0 epp-1.0.xsd"">
<command>
<update>
<domain:update xmlns:domain=""urn:ietf:params:xml:ns:domain-1.0"" xsi:schemaLocation=""urn:ietf:params:xml:ns:domain-1.0 domain-1.0.xsd"">
<domain:name>[DOMAIN]</domain:name>
<domain:add>
<domain:status s=""[DOMAINSTATUS]""/>
</domain:add>
</domain:update>
</update>
<clTRID>[CLIENTTRID]</clTRID>
</command>
</epp>"

            Case "transfer-domain-new-registrant"
                ' This is the transfer-domain-start request plus an extdom trade extension naming
                ' the new registrant [CONTACT-ID] and its [NEWAUTHCODE]; here [CONTACT-ID] is a
                ' registrant id, not the subject of a contact command.
                Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>
<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xsi:schemaLocation=""urn:ietf:params:xml:ns:epp-1.0 epp-1.0.xsd"">
<command>
<transfer op=""request"">
<domain:transfer xmlns:domain=""urn:ietf:params:xml:ns:domain-1.0"" xsi:schemaLocation=""urn:ietf:params:xml:ns:domain-1.0 domain-1.0.xsd"">
<domain:name>[DOMAIN]</domain:name>
<domain:authInfo>
<domain:pw>[AUTHCODE]</domain:pw>
</domain:authInfo>
</domain:transfer>
</transfer>
<extension>
<extdom:trade xmlns:extdom=""http://www.nic.it/ITNIC-EPP/extdom-2.0"" xsi:schemaLocation=""http://www.nic.it/ITNIC-EPP/extdom-2.0 extdom-2.0.xsd"">
<extdom:transferTrade>
<extdom:newRegistrant>[CONTACT-ID]</extdom:newRegistrant>
<extdom:newAuthInfo>
<extdom:pw>[NEWAUTHCODE]</extdom:pw>
</extdom:newAuthInfo>
</extdom:transferTrade>
</extdom:trade>
</extension>
<clTRID>[CLIENTTRID]</clTRID>
</command>
</epp>"

            Case "transfer-domain-start"
                ' A plain transfer request: only [DOMAIN], the current [AUTHCODE] and [CLIENTTRID]
                ' are needed.
                Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>
<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xsi:schemaLocation=""urn:ietf:params:xml:ns:epp-1.0 epp-1.0.xsd"">
<command>
<transfer op=""request"">
<domain:transfer xmlns:domain=""urn:ietf:params:xml:ns:domain-1.0"" xsi:schemaLocation=""urn:ietf:params:xml:ns:domain-1.0 domain-1.0.xsd"">
<domain:name>[DOMAIN]</domain:name>
<domain:authInfo>
<domain:pw>[AUTHCODE]</domain:pw>
</domain:authInfo>
</domain:transfer>
</transfer>
<clTRID>[CLIENTTRID]</clTRID>
</command>
</epp>"

            Case "polling-request"
                ' Poll request takes no parameter beyond [CLIENTTRID].
                Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>
<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xsi:schemaLocation=""urn:ietf:params:xml:ns:epp-1.0 epp-1.0.xsd"">
<command>
<poll op=""req""/>
<clTRID>[CLIENTTRID]</clTRID>
</command>
</epp>"

            Case "polling-ack"
                ' [ID] goes into the msgID attribute and names the queued message being
                ' acknowledged.
                Return "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""no""?>
<epp xmlns=""urn:ietf:params:xml:ns:epp-1.0"">
<command>
<poll op=""ack"" msgID=""[ID]""/>
<clTRID>[CLIENTTRID]</clTRID>
</command>
</epp>"

            Case Else
                ' Returning empty text instead of raising an error means a misspelled key produces
                ' no XML at all and no exception.
                Return ""
        End Select
    End Function

    Sub SendXML()
        MsgBox("Invio XML", MsgBoxStyle.Information, str_titolo_app)
    End Sub

    ''' <summary>
    ''' The return type is not declared, so the Long comes back as an Object. Any value of zero or
    ''' less becomes 1, for example 200 - 262 = -62 gives 1, so a shrunken form never assigns a zero
    ''' or negative control size.
    ''' </summary>
    Function ctrlnum(ByVal Num As Long)
        If Num > 0 Then
            Return Num
        Else
            Return 1L
        End If
    End Function

    ''' <summary>
    ''' For a 1000 x 700 form, TextBox1 becomes 738 x 638 and WebView21 736 x 636; the offsets
    ''' differ by 2, so the web view is always 2 pixels smaller in each direction until either value
    ''' is clamped to 1.
    ''' </summary>
    Private Sub Frm_principale_Resize(sender As System.Object, e As EventArgs) Handles Me.Resize
        Dim w As Integer
        Dim h As Integer

        w = Me.Width
        h = Me.Height

        ' The Object returned by ctrlnum is converted implicitly to the Integer size property.
        TextBox1.Width = ctrlnum(w - 262)
        TextBox1.Height = ctrlnum(h - 62)

        WebView21.Width = ctrlnum(w - 264)
        WebView21.Height = ctrlnum(h - 64)

    End Sub

    Private Sub CmdModTxt_Click(sender As System.Object, e As EventArgs) Handles CmdModTxt.Click
        WebView21.Visible = True
        CmdModXML.Font = New Font(CmdModXML.Font.OriginalFontName, CmdModXML.Font.Size, FontStyle.Regular)
        ' Both fonts take their name and size from CmdModXML, so the two buttons stay in one
        ' typeface and differ only in bold.
        CmdModTxt.Font = New Font(CmdModXML.Font.OriginalFontName, CmdModXML.Font.Size, FontStyle.Bold)
        CmdModXML.Enabled = True
        ' Disabling the button of the active mode and enabling the other makes the pair act as a
        ' two-way switch.
        CmdModTxt.Enabled = False
        CmdSendEPP.Visible = False
        VerificaXML.Visible = False

        ' Text mode puts these controls 54 pixels higher than XML mode (546/570 against 600/624),
        ' keeping the same 24-pixel gap between Label6 and the buttons.
        Label6.Top = 546
        CmdStrNuovodominio.Top = 570
        CmdStrSettings.Top = 570
    End Sub

    Private Sub CmdModXML_Click(sender As System.Object, e As EventArgs) Handles CmdModXML.Click
        WebView21.Visible = False
        TextBox1.Visible = True
        CmdModXML.Font = New Font(CmdModXML.Font.OriginalFontName, CmdModXML.Font.Size, FontStyle.Bold)
        CmdModTxt.Font = New Font(CmdModXML.Font.OriginalFontName, CmdModXML.Font.Size, FontStyle.Regular)
        CmdModXML.Enabled = False
        CmdModTxt.Enabled = True
        Label6.Top = 600
        CmdStrNuovodominio.Top = 624
        CmdStrSettings.Top = 624
        ' The send button comes back only if the check box is already ticked, matching the rule in
        ' VerificaXML_CheckedChanged.
        If VerificaXML.Checked = True Then CmdSendEPP.Visible = True
        VerificaXML.Visible = True
    End Sub

    ''' <summary>
    ''' CmdSendEPP is visible exactly when VerificaXML is checked; CmdModTxt hides both controls, so
    ''' this holds only while XML mode is shown.
    ''' </summary>
    Private Sub VerificaXML_CheckedChanged(sender As Object, e As EventArgs) Handles VerificaXML.CheckedChanged
        If VerificaXML.Checked = False Then
            CmdSendEPP.Visible = False

        Else
            CmdSendEPP.Visible = True

        End If
    End Sub


    ''' <summary>
    ''' The path comes from the process's current working directory, which can differ from the
    ''' executable's folder when the program is started from elsewhere.
    ''' </summary>
    Public Function GetAppPath() As String

        Dim path_app As String = System.IO.Directory.GetCurrentDirectory()
        ' A trailing backslash is added only when missing, so "C:\app" becomes "C:\app\" while a
        ' root such as "C:\" is left unchanged, and callers can append a file name directly.
        If path_app(path_app.Length - 1) <> "\" Then
            path_app = path_app & "\"
        End If
        Return path_app

    End Function
    '------------- inizio codice ApiEncrypt -----------------------
    Public Function EnDeCrypt(ByVal password, ByVal chiave)
        'temporaneamente perl'encrypting
        EnDeCrypt = CStr(password)
    End Function
    'attivazione timer
    Public Sub start_timer()

        ' Nothing happens if the timer is already running, so repeated calls do not restart the
        ' one-minute countdown; the interval is assigned only when the timer is switched on here.
        If Timer1.Enabled = False Then
            Timer1.Enabled = True
            Timer1.Interval = 60000 ' **** un minuto
        End If
    End Sub
End Class
