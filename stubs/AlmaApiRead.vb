' Stand-in for AlmaApiRead.exe, the outside program that asks the Alma library cloud service for an
' item by its barcode (a server that cannot be had here). Called as
'     AlmaApiRead.exe <apikey> "<barcode>"
' it looks the barcode up in alma_items.xml beside itself, which stands for the service's catalogue
' (<items><item><title/><author/><call_number/><barcode/><internal_note_2/></item>...</items>), and
' writes alma.txt beside itself: the item as one line of XML, an errorCode element when no item has
' that barcode, or a line starting with "error" when no key is given or there is no item file.
Imports System.Xml.Linq

Module AlmaApiRead
    Sub Main(ByVal args As String())
        Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
        Dim items As String = IO.Path.Combine(folder, "alma_items.xml")
        Dim answer As String
        If args.Length < 2 OrElse args(0).Trim() = "" Then
            answer = "error: no API key"
        ElseIf Not IO.File.Exists(items) Then
            answer = "error: no item file " & items
        Else
            Dim found As XElement = XDocument.Load(items).Descendants("item").FirstOrDefault(Function(i) CStr(i.Element("barcode")) = args(1))
            If found Is Nothing Then
                answer = "<web_service_result><errorsExist>true</errorsExist><errorList><error><errorCode>NOT_FOUND</errorCode>" &
                    "<errorMessage>No item with barcode " & Security.SecurityElement.Escape(args(1)) & "</errorMessage></error></errorList></web_service_result>"
            Else
                answer = found.ToString(SaveOptions.DisableFormatting)
            End If
        End If
        IO.File.WriteAllText(IO.Path.Combine(folder, "alma.txt"), answer & vbCrLf)
    End Sub
End Module
