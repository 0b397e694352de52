' Builds and reads a contact list as XML through Visual Basic XML literals. WriteXml turns one
' record into a Contact element, and FinishXml wraps the concatenated text of such elements, plus
' a count, under a single Contacts root. WriteXaml and FinishXaml do the same for a FlowDocument
' view of the records. The Load functions read a saved Contacts file from a path and pick out one
' field by the id attribute that WriteXml stamps on every field.
Imports System.Xml.Linq
Imports System.Xml

Public Class EmailContacts

    ''' <summary>
    ''' The id goes on each child rather than on Contact itself, because the Load functions filter
    ''' field elements directly by that attribute. Embedded values are stored escaped, so a name
    ''' containing &amp; or &lt; round-trips as text.
    ''' </summary>
    Public Function WriteXml(ByVal ID As Integer, Name As String, Surname As String, Email1 As String, Email2 As String, Email3 As String) As XElement

        Dim Contacts = <Contact><Name id=<%= ID %>><%= Name %></Name><Surname id=<%= ID %>><%= Surname %></Surname>
                           <Email1 id=<%= ID %>><%= Email1 %></Email1><Email2 id=<%= ID %>><%= Email2 %></Email2>
                           <Email3 id=<%= ID %>><%= Email3 %></Email3></Contact>

        Return Contacts


    End Function

    ''' <summary>
    ''' The elements here carry no namespace. The dashed last item separates consecutive records
    ''' once FinishXaml joins them into one document.
    ''' </summary>
    Public Function WriteXaml(ByVal ID As Integer, Name As String, Surname As String, Email1 As String, Email2 As String, Email3 As String) As XElement

        Dim Contacts = <List FontFamily="Arial" FontSize="11pt"><ListItem><Paragraph>ID:<%= ID %></Paragraph></ListItem>
                           <ListItem><Paragraph>Name:<%= Name %></Paragraph></ListItem>
                           <ListItem><Paragraph>Surname:<%= Surname %></Paragraph></ListItem>
                           <ListItem><Paragraph>Email 1:<%= Email1 %></Paragraph></ListItem>
                           <ListItem><Paragraph>Email 2:<%= Email2 %></Paragraph></ListItem>
                           <ListItem><Paragraph>Email 3:<%= Email3 %></Paragraph></ListItem>
                           <ListItem><Paragraph>--------------------------------</Paragraph></ListItem></List>

        Return Contacts


    End Function
    Public Function FinishXml(ByVal Source As String, Count As String) As XElement

        Dim Scratch, Final As XElement
        ' Source holds several top-level fragments, and XElement.Parse needs a single root, so they
        ' are wrapped in Root first; only Root's children are copied into the result.
        Dim Doc = "<Root>" + vbCr + Source + vbCr + "</Root>"
        ' The text is parsed where it stands, so no scratch file is written.
        Scratch = XElement.Parse(Doc)

        ' Each Contact copied from Scratch comes first and a single Counter follows last. For
        ' three records and Count "3", the result is Contacts holding three Contact elements and
        ' then Counter/Count with the text 3.
        Final = <Contacts>
                    <%= From el In Scratch.Elements _
                    Select el %>
                    <Counter><Count><%= Count %></Count></Counter>
                </Contacts>

        Return Final

    End Function
    Public Function FinishXaml(ByVal Source As String) As XElement

        Dim Scratch, Final As XElement
        ' Root carries the FlowDocument namespace, so the fragments, written without one, take it.
        Dim Doc = "<Root xmlns=""http://schemas.microsoft.com/winfx/2006/xaml/presentation"">" + vbCr + Source + vbCr + "</Root>"
        Scratch = XElement.Parse(Doc)

        ' The copied fragments already carry the namespace from reparsing, so they match the
        ' FlowDocument default namespace and no empty xmlns is written on them.
        Final = <FlowDocument xmlns="http://schemas.microsoft.com/winfx/2006/xaml/presentation">
                    <%= From el In Scratch.Elements _
                    Select el %>
                </FlowDocument>

        Return Final

    End Function
    ''' <summary>
    ''' ID is compared as a string against the id attribute text. For ID "3", the result is Root
    ''' wrapping every Name with id="3": one element for a unique id, several if ids repeat, and an
    ''' empty Root if none match.
    ''' </summary>
    Public Function LoadName(ByVal ID As String, Address As String) As XElement

        Dim TempFile As XElement
        ' The whole file is reread on every call, and a missing path or malformed XML raises an
        ' exception here.
        TempFile = XElement.Load(Address)

        Dim ConAddress = _                                          ''Accessing NAMES
            <Root><%= From el In TempFile.Elements("Contact").Elements("Name") _
            Where (el.Attribute("id") = ID) _
            Select el %></Root>

        Return ConAddress

    End Function
    ''' <summary>
    ''' Follows the same lookup as LoadName, but over Surname children.
    ''' </summary>
    Public Function LoadSurname(ByVal ID As String, Address As String) As XElement

        Dim TempFile As XElement
        TempFile = XElement.Load(Address)

        Dim ConAddress = _                                          ''Accessing Surnames
            <Root><%= From el In TempFile.Elements("Contact").Elements("Surname") _
            Where (el.Attribute("id") = ID) _
            Select el %></Root>

        Return ConAddress

    End Function
    ''' <summary>
    ''' Follows the same lookup, over Email1 children.
    ''' </summary>
    Public Function LoadEmail1(ByVal ID As String, Address As String) As XElement

        Dim TempFile As XElement
        TempFile = XElement.Load(Address)

        Dim ConAddress = _                                          ''Accessing Email1s
            <Root><%= From el In TempFile.Elements("Contact").Elements("Email1") _
            Where (el.Attribute("id") = ID) _
            Select el %></Root>

        Return ConAddress

    End Function
    ''' <summary>
    ''' Follows the same lookup, over Email2 children.
    ''' </summary>
    Public Function LoadEmail2(ByVal ID As String, Address As String) As XElement

        Dim TempFile As XElement
        TempFile = XElement.Load(Address)

        Dim ConAddress = _                                          ''Accessing Email2s
            <Root><%= From el In TempFile.Elements("Contact").Elements("Email2") _
            Where (el.Attribute("id") = ID) _
            Select el %></Root>

        Return ConAddress

    End Function
    ''' <summary>
    ''' Follows the same lookup, over Email3 children.
    ''' </summary>
    Public Function LoadEmail3(ByVal ID As String, Address As String) As XElement

        Dim TempFile As XElement
        TempFile = XElement.Load(Address)

        Dim ConAddress = _                                          ''Accessing Email3s
            <Root><%= From el In TempFile.Elements("Contact").Elements("Email3") _
            Where (el.Attribute("id") = ID) _
            Select el %></Root>

        Return ConAddress

    End Function

    ''' <summary>
    ''' Takes every Count under every Counter with no id filter, so a file written by FinishXml
    ''' yields Root holding exactly one Count.
    ''' </summary>
    Public Function LoadCount(ByVal ID As String, Address As String) As XElement

        Dim TempFile As XElement
        TempFile = XElement.Load(Address)

        Dim ConAddress As XElement
        ConAddress = _                                          ''Accessing Count
            <Root><%= From el In TempFile.Elements("Counter").Elements("Count") _
            Select el %></Root>

        Return ConAddress

    End Function

End Class
