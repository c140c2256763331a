Option Strict On

Imports System.Xml
Imports System.Xml.Schema
Imports System.IO

Public Class FrmValidationTest
    Dim schemas As XmlSchemaSet   ' set of schemas to check against
    Dim valid As Boolean = True   ' indicates if document is valid

    Private Sub btnValidate_Click(ByVal sender As System.Object, _
       ByVal e As System.EventArgs) Handles btnValidate.Click

        ' declare an XmlSchemaSet and add book.xsd file to the set
        schemas = New XmlSchemaSet()
        ' The namespace must equal book.xsd's targetNamespace, or Add throws.
        schemas.Add("http://www.brirador.com/booklist", "book.xsd")

        ' configure settings for validating against W3C XML Schema
        Dim settings As XmlReaderSettings = New XmlReaderSettings()

        ' indicate that the XmlReader must support XML Schema
        settings.ValidationType = ValidationType.Schema

        ' set the XmlSchemaSet object containing book.xsd file
        settings.Schemas = schemas

        ' specify the method that handles the ValidationEventHandler event
        AddHandler settings.ValidationEventHandler, AddressOf ValidationError

        ' configuration object completed - create new validating XmlReader
        Dim validator As XmlReader = Nothing
        Try
            validator = XmlReader.Create(cboFiles.Text, settings)

            ' read the XML document and check for errors
            Do While validator.Read()
            Loop

            ' output simple message if no invalid elements are encountered
            If valid Then
                ' When invalid, the label keeps the text set by ValidationError.
                lblConsole.Text = "Document is valid"

            End If

        Catch ex As Exception When TypeOf ex Is XmlException OrElse TypeOf ex Is IOException
            ' A file that is missing or not well-formed is reported in the label as well.
            lblConsole.Text = ex.Message
        Finally
            ' Needed because valid is a form field: without this, one invalid run leaves it False and
            ' no later click shows the valid message.
            valid = True ' reset valid to its default value

            If validator IsNot Nothing Then validator.Close()
        End Try
    End Sub ' end btnValidate_Click procedure

    ' event handler returns error message describing validation error
    Private Sub ValidationError(ByVal sender As Object, _
       ByVal arguments As ValidationEventArgs)

        ' Each error overwrites the label, so only the last error found stays visible.
        lblConsole.Text = arguments.Message() ' display error message
        valid = False ' document is not valid

    End Sub ' end ValidationError procedure


End Class
