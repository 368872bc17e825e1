' Reads a shipment XML file into a flat two-column name/value DataTable, and packs a document file
' as Base64 inside an ediParameters upload XML saved on local disk. The reader takes values from
' the transmitter, bespokeHook, file, address and first goodsLine elements, then emits them in a
' fixed row order. The encoder is the only user of the shared folder field, and the two methods
' need no call order. Failures differ: the reader passes every exception to its caller, while the
' encoder reports the error and returns False.
Imports System.IO

Public Class clsA2BXML
    ''' <summary>
    ''' Fixed subfolder of the current user's Documents folder. The trailing backslash lets a bare
    ''' file name be appended directly, as the encoder's Save call does.
    ''' </summary>
    Private ReadOnly LocalXMLDocumentDirectory As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) + "\DALRIVIO\XMLDocuments\"

    ''' <summary>
    ''' Builds the whole result from locals that start as empty strings, so any element that is
    ''' absent comes out as an empty FieldValue rather than as Nothing. Where an element repeats,
    ''' the address loop keeps the last match. The goods section reads only the first goodsLine and
    ''' its first subQuantity.
    ''' </summary>
    Function ReadBlujayXMLShipmentOut(ByVal Filename As String) As DataTable
        Try
            ' A missing file, an unreadable path or malformed XML throws here and reaches the
            ' caller through the Catch block.
            Dim doc As XDocument = XDocument.Load(Filename)
            Dim root As XElement = doc.Root
            ' The namespace is taken from the root rather than fixed, so files in any namespace
            ' load. Child elements must share the root's namespace or none of the lookups below
            ' will find them.
            Dim ns = root.Name.Namespace
            Dim Transmitter As String = ""
            Dim Direction As String = ""
            Dim jobRef As String = ""
            Dim CountryOfDespatch As String = ""
            Dim CountryOfDestination As String = ""
            Dim CollectName As String = ""
            Dim CollectAddressLine1 As String = ""
            Dim CollectAddressLine2 As String = ""
            Dim CollectAddressLine3 As String = ""
            Dim CollectCity As String = ""
            Dim CollectCounty As String = ""
            Dim CollectPostcode As String = ""
            Dim CollectCountry As String = ""
            Dim CollectReference As String = ""
            Dim CollectionDate As String = ""
            Dim DeliverName As String = ""
            Dim DeliverAddressLine1 As String = ""
            Dim DeliverAddressLine2 As String = ""
            Dim DeliverAddressLine3 As String = ""
            Dim DeliverCity As String = ""
            Dim DeliverCounty As String = ""
            Dim DeliverPostcode As String = ""
            Dim DeliverCountry As String = ""
            Dim DeliverReference As String = ""
            Dim DeliverDate As String = ""

            If Not root.Element(ns + "transmitter") Is Nothing Then
                Transmitter = root.Element(ns + "transmitter").Value
            End If
            ' Only the last element of each path is tested for Nothing. The bespokeHook, file and
            ' customItems parents must exist, or Element is called on Nothing and the method
            ' throws.
            If Not root.Element(ns + "bespokeHook").Element(ns + "bespokeValue") Is Nothing Then
                Direction = root.Element(ns + "bespokeHook").Element(ns + "bespokeValue").Value
            End If
            If Not root.Element(ns + "file").Element(ns + "primaryReference") Is Nothing Then
                jobRef = root.Element(ns + "file").Element(ns + "primaryReference").Value
            End If
            If Not root.Element(ns + "file").Element(ns + "customItems").Element(ns + "countryOfDespatch") Is Nothing Then
                CountryOfDespatch = root.Element(ns + "file").Element(ns + "customItems").Element(ns + "countryOfDespatch").Value
            End If
            If Not root.Element(ns + "file").Element(ns + "customItems").Element(ns + "countryOfDestination") Is Nothing Then
                CountryOfDestination = root.Element(ns + "file").Element(ns + "customItems").Element(ns + "countryOfDestination").Value
            End If

            ' Each address element under file is checked on its own. An address whose type is
            ' neither 1 nor 4 is ignored. If two addresses share a type, the later one overwrites
            ' the earlier one's fields.
            Dim addFromNode As IEnumerable(Of XElement) = root.Element(ns + "file").Elements(ns + "address")
            For Each Address As XElement In addFromNode
                ' The addressType text is compared with an integer, so VB converts it to a number:
                ' "1" and "01" both match. A non-numeric text cannot be converted and throws. An
                ' address element with no addressType child also throws.
                If Address.Element(ns + "addressType").Value = 1 Then
                    If Not Address.Element(ns + "addressDetails").Element(ns + "nameLine1") Is Nothing Then
                        CollectName = Address.Element(ns + "addressDetails").Element(ns + "nameLine1").Value
                    End If
                    If Not Address.Element(ns + "addressDetails").Element(ns + "addressLine1") Is Nothing Then
                        CollectAddressLine1 = Address.Element(ns + "addressDetails").Element(ns + "addressLine1").Value
                    End If
                    If Not Address.Element(ns + "addressDetails").Element(ns + "addressLine2") Is Nothing Then
                        CollectAddressLine2 = Address.Element(ns + "addressDetails").Element(ns + "addressLine2").Value
                    End If
                    If Not Address.Element(ns + "addressDetails").Element(ns + "addressLine3") Is Nothing Then
                        CollectAddressLine3 = Address.Element(ns + "addressDetails").Element(ns + "addressLine3").Value
                    End If
                    If Not Address.Element(ns + "addressDetails").Element(ns + "cityName") Is Nothing Then
                        CollectCity = Address.Element(ns + "addressDetails").Element(ns + "cityName").Value
                    End If
                    If Not Address.Element(ns + "addressDetails").Element(ns + "postalCode") Is Nothing Then
                        CollectPostcode = Address.Element(ns + "addressDetails").Element(ns + "postalCode").Value
                    End If
                    If Not Address.Element(ns + "addressDetails").Element(ns + "countryCode") Is Nothing Then
                        CollectCountry = Address.Element(ns + "addressDetails").Element(ns + "countryCode").Value
                    End If
                End If
                ' Uses the same field-by-field pattern as type 1, but fills the Deliver locals
                ' instead.
                If Address.Element(ns + "addressType").Value = 4 Then
                    If Not Address.Element(ns + "addressDetails").Element(ns + "nameLine1") Is Nothing Then
                        DeliverName = Address.Element(ns + "addressDetails").Element(ns + "nameLine1").Value
                    End If
                    If Not Address.Element(ns + "addressDetails").Element(ns + "addressLine1") Is Nothing Then
                        DeliverAddressLine1 = Address.Element(ns + "addressDetails").Element(ns + "addressLine1").Value
                    End If
                    If Not Address.Element(ns + "addressDetails").Element(ns + "addressLine2") Is Nothing Then
                        DeliverAddressLine2 = Address.Element(ns + "addressDetails").Element(ns + "addressLine2").Value
                    End If
                    If Not Address.Element(ns + "addressDetails").Element(ns + "addressLine3") Is Nothing Then
                        DeliverAddressLine3 = Address.Element(ns + "addressDetails").Element(ns + "addressLine3").Value
                    End If
                    If Not Address.Element(ns + "addressDetails").Element(ns + "cityName") Is Nothing Then
                        DeliverCity = Address.Element(ns + "addressDetails").Element(ns + "cityName").Value
                    End If
                    If Not Address.Element(ns + "addressDetails").Element(ns + "postalCode") Is Nothing Then
                        DeliverPostcode = Address.Element(ns + "addressDetails").Element(ns + "postalCode").Value
                    End If
                    If Not Address.Element(ns + "addressDetails").Element(ns + "countryCode") Is Nothing Then
                        DeliverCountry = Address.Element(ns + "addressDetails").Element(ns + "countryCode").Value
                    End If
                End If
            Next
            'goodslines
            Dim Reference As String = ""
            Dim [Type] As String = ""
            Dim Quantity As String = ""
            Dim PackageCode As String = ""
            Dim Description As String = ""
            Dim GrossWeight As String = ""
            Dim LoadingMeters As String = ""
            Dim Cube As String = ""
            Dim Length As String = ""
            Dim Width As String = ""
            Dim Height As String = ""
            Dim Marks As String = ""
            Dim Instructions As String = ""
            Dim ChargeableWeight As String = ""
            Dim IsHazardous As String = ""

            ' Element returns only the first match, so a file with several goodsLine or
            ' subQuantity elements contributes only the first one's values. A missing goodsLine
            ' element throws at this test.
            If Not root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity") Is Nothing Then
                If Not root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "quantity") Is Nothing Then
                    ' CStr on an XElement uses its explicit string conversion, which yields the
                    ' element's text, the same result as Value in the other branches.
                    Quantity = CStr(root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "quantity"))
                End If
                If Not root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "packageCode") Is Nothing Then
                    PackageCode = root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "packageCode").Value
                End If
                If Not root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "commodityDescription") Is Nothing Then
                    Description = root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "commodityDescription").Value
                End If
                If Not root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "grossWeight") Is Nothing Then
                    GrossWeight = root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "grossWeight").Value
                End If
                If Not root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "loadingMeters") Is Nothing Then
                    LoadingMeters = root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "loadingMeters").Value
                End If
                If Not root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "cubicMeters") Is Nothing Then
                    Cube = root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "cubicMeters").Value
                End If
                If Not root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "length") Is Nothing Then
                    Length = root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "length").Value
                End If
                If Not root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "width") Is Nothing Then
                    Width = root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "width").Value
                End If
                If Not root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "height") Is Nothing Then
                    Height = root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "height").Value
                End If
                If Not root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "Marks") Is Nothing Then
                    Marks = root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "Marks").Value
                End If
                If Not root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "HandlingInstructions") Is Nothing Then
                    Instructions = root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "HandlingInstructions").Value
                End If
                If Not root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "chargeableWeight") Is Nothing Then
                    ChargeableWeight = root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "chargeableWeight").Value
                End If
                If Not root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "Hazardous") Is Nothing Then
                    IsHazardous = root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "Hazardous").Value
                End If
                ' The collection and delivery dates come from the goods subQuantity, not from the
                ' address elements. Their names are capitalised, unlike most other tags, and XML
                ' matching is case-sensitive.
                If Not root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "CollectDate") Is Nothing Then
                    CollectionDate = root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "CollectDate").Value
                End If
                If Not root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "DeliverDate") Is Nothing Then
                    DeliverDate = root.Element(ns + "file").Element(ns + "goodsLine").Element(ns + "subQuantity").Element(ns + "DeliverDate").Value
                End If
            End If

            ' The table has one row per field rather than one column per field. Callers look
            ' values up by the FieldName text, so a renamed row label breaks those lookups.
            Dim dtShipments As New DataTable
            dtShipments.Columns.Add("FieldName", GetType(System.String))
            dtShipments.Columns.Add("FieldValue", GetType(System.String))
            ' The comparison is exact and case-sensitive. For example, Direction "i" with
            ' reference "J100" gives CollectReference "J100" and an empty DeliverReference. Any
            ' other value, including "I" or an empty string, puts "J100" in DeliverReference
            ' instead.
            If Direction = "i" Then
                CollectReference = jobRef
            Else
                DeliverReference = jobRef
            End If

            ' Exactly 38 rows are added in this fixed order. The job reference is also written as
            ' CustomerReference, whichever way the direction test went.
            dtShipments.Rows.Add("transmitter", Transmitter)
            dtShipments.Rows.Add("Direction", Direction)
            dtShipments.Rows.Add("CustomerReference", jobRef)
            dtShipments.Rows.Add("CollectName", CollectName)
            dtShipments.Rows.Add("CollectAddress1", CollectAddressLine1)
            dtShipments.Rows.Add("CollectAddress2", CollectAddressLine2)
            dtShipments.Rows.Add("CollectAddress3", CollectAddressLine3)
            dtShipments.Rows.Add("CollectTown", CollectCity)
            dtShipments.Rows.Add("CollectCounty", CollectCounty)
            dtShipments.Rows.Add("CollectPostcode", CollectPostcode)
            dtShipments.Rows.Add("CollectCountry", CollectCountry)
            dtShipments.Rows.Add("CollectReference", CollectReference)
            dtShipments.Rows.Add("DeliverName", DeliverName)
            dtShipments.Rows.Add("DeliverAddress1", DeliverAddressLine1)
            dtShipments.Rows.Add("DeliverAddress2", DeliverAddressLine2)
            dtShipments.Rows.Add("DeliverAddress3", DeliverAddressLine3)
            dtShipments.Rows.Add("DeliverTown", DeliverCity)
            dtShipments.Rows.Add("DeliverCounty", DeliverCounty)
            dtShipments.Rows.Add("DeliverPostcode", DeliverPostcode)
            dtShipments.Rows.Add("DeliverCountry", DeliverCountry)
            dtShipments.Rows.Add("DeliverReference", DeliverReference)
            dtShipments.Rows.Add("Quantity", Quantity)
            dtShipments.Rows.Add("PackageCode", PackageCode)
            dtShipments.Rows.Add("Description", Description)
            dtShipments.Rows.Add("Weight", GrossWeight)
            dtShipments.Rows.Add("Deck", LoadingMeters)
            dtShipments.Rows.Add("Cube", Cube)
            dtShipments.Rows.Add("Length", Length)
            dtShipments.Rows.Add("Width", Width)
            dtShipments.Rows.Add("Height", Height)
            dtShipments.Rows.Add("Marks", Marks)
            dtShipments.Rows.Add("Instructions", Instructions)
            dtShipments.Rows.Add("ChargeableWeight", ChargeableWeight)
            dtShipments.Rows.Add("Hazardous", IsHazardous)
            dtShipments.Rows.Add("CollectDate", CollectionDate)
            dtShipments.Rows.Add("DeliverDate", DeliverDate)
            dtShipments.Rows.Add("CountryOfDespatch", CountryOfDespatch)
            dtShipments.Rows.Add("CountryOfDestination", CountryOfDestination)
            Return dtShipments
        Catch ex As Exception
            ' Any failure is rethrown, so the caller receives the exception and no partial table
            ' is returned.
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns True only after the XML file has been written. On any failure it reports the error
    ''' and returns False, so callers must check the result instead of catching an exception.
    ''' </summary>
    Function EncodeDocumentIntoXML(ByVal CustomerReference As String, ByVal Document As String) As Boolean
        Try
            ' ReadAllBytes loads the whole file into memory. Base64 output is four characters for
            ' every three bytes, rounded up, so a 3,000-byte file becomes a 4,000-character
            ' Content value. A missing file lands in the Catch block.
            Dim Base64String As String = Convert.ToBase64String(File.ReadAllBytes(Document))
            ' The same name is used for the file on disk and for the filename element inside the
            ' XML. For example, reference "ABC123" gives "PODABC123.xml". Characters in the
            ' reference that are not valid in a file name make Save fail.
            Dim Filename As String = "POD" + CustomerReference + ".xml"
            Const customerNumber As String = "99999998"

            Dim ns As XNamespace = "http://tms-lsp.blujaysolutions.net/api/upload"

            ' Every element is qualified with the upload namespace, while the type attributes have
            ' no namespace. The archivedDocument element nests the image directory, the file name
            ' and the Base64 content beneath the EDI header values.
            Dim bodyElement As New XElement(ns + "ediParameters",
                New XAttribute("type", "tag"),
                New XElement(ns + "ediCustomerNumber", customerNumber),
                New XElement(ns + "ediCustomerDepartment", "edi"),
                New XElement(ns + "ediParm1", "4"),
                New XElement(ns + "ediReference", CustomerReference),
                New XElement(ns + "ediFunction1", "9"),
                New XElement(ns + "archivedDocument", New XAttribute("type", "tag"),
                    New XElement(ns + "imageDirectory", "s44"),
                    New XElement(ns + "filename", Filename),
                    New XElement(ns + "Content", Base64String)
                )
            )

            ' Save does not create folders, so the XMLDocuments directory is made first. A file with
            ' the same name is overwritten, so a second document for the same reference replaces the
            ' first.
            Directory.CreateDirectory(LocalXMLDocumentDirectory)
            ' Saving an XElement writes it as the document root, with an XML declaration.
            bodyElement.Save(LocalXMLDocumentDirectory + Filename)
            Return True
        Catch ex As Exception
            ' Capture the stack trace for the current exception
            Dim st As New StackTrace(ex, True)
            ' GetFrame(0) is the frame where the exception was thrown. If that frame has no
            ' debugging symbols, for example inside framework code such as ReadAllBytes,
            ' GetFileLineNumber returns 0 and the message reads "Line No: 0".
            Dim Utilities As New ClsDALRIVIOUtilities
            Utilities.SendErrorEmail("Error Creating EDIDocument file", "", CustomerReference, "System", "Line No: " & st.GetFrame(0).GetFileLineNumber.ToString + " - " + ex.Message)

            ' False is returned only after the error message call. If that call itself throws, the
            ' exception escapes this method.
            Return False
        End Try
    End Function

End Class
