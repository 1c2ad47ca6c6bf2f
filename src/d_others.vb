' Keeps shared filter settings in modules, writes a daily activity log and an IP address list as
' XML files beside the executable, and defines plain data classes whose properties are all
' strings. The log path is fixed from the current date when the module is first used, so a session
' running past midnight keeps writing to the earlier day's file. getData creates the log folder.
' getDataXML loads that day's entries into a private list, which createXMLLog appends to and then
' writes back whole, so getDataXML must run first or older entries in the file are overwritten.
Imports System.Data.OleDb
Imports System.IO
''' <summary>
''' Every field starts as an empty string and holds its value as text.
''' </summary>
Module filter_produk
    Public kata_kunci As String = ""
    Public jenis_produk As String = ""
    Public available_only As String = ""
    Public display_only As String = ""
End Module

''' <summary>
''' Several modules declare kata_kunci, id_produk and similar names, so an unqualified reference is
''' ambiguous and callers must prefix the module name.
''' </summary>
Module filter_penjualan
    Public kata_kunci As String = ""
    Public id_produk As String = ""
    ''' <summary>
    ''' These time bounds are kept as strings, not dates, so nothing here checks their format.
    ''' </summary>
    Public waktu_faktur_kurang_dari As String = ""
    Public waktu_faktur_lebih_dari As String = ""
    Public status_piutang As String = ""
    Public status_pembayaran As String = ""
    Public id_pegawai As String = ""
    Public status_jatuh_tempo As String = ""
    Public id_customer As String = ""
    Public id_outlet As String = ""
End Module

Module filter_pembelian
    Public kata_kunci As String = ""
    Public id_produk As String = ""
    Public waktu_faktur_kurang_dari As String = ""
    Public waktu_faktur_lebih_dari As String = ""
    Public status_utang As String = ""
    Public status_pembayaran As String = ""
    Public id_pegawai As String = ""
    Public status_jatuh_tempo As String = ""
    Public id_supplier As String = ""
    Public id_outlet As String = ""
End Module
Module filter_log_pemindahan_produk
    Public id_produk As String = ""
    Public waktu_kurang_dari As String = ""
    Public waktu_lebih_dari As String = ""
    Public sumber As String = ""
    Public tujuan As String = ""
    Public id_pegawai As String = ""
    Public id_etalase_sumber As String = ""
    Public id_etalase_tujuan As String = ""
End Module

Module base_xml
    ''' <summary>
    ''' One document is shared by every read, and each Load replaces whatever it held before.
    ''' </summary>
    Private MyXML As New Xml.XmlDocument
    Private listNode As Xml.XmlNodeList
    Private serializer As Xml.Serialization.XmlSerializer
    Public strPath As String = Application.StartupPath
    ''' <summary>
    ''' The "dd MMM yyyy" month abbreviation follows the current culture, so the file name can
    ''' differ between machine locales.
    ''' </summary>
    Public strPathLogin As String = strPath & "\file_log\" & Format(Now, "dd MMM yyyy") & ".xml"
    Public strPathIpAddress As String = strPath & "\file_ip_address.xml"

    ''' <summary>
    ''' This list is the in-memory copy of the day's log file and is written back in full on each
    ''' new entry.
    ''' </summary>
    Private list_xml_login As New List(Of m_xml_log)
    Private list_xml_ip_address As New List(Of m_xml_ip_address)

    ''' <summary>
    ''' The folder must exist before createXMLLog opens its StreamWriter, or that call throws
    ''' DirectoryNotFoundException.
    ''' </summary>
    Public Sub getData()
        If Not Directory.Exists(Application.StartupPath & "\file_log") Then
            Directory.CreateDirectory(Application.StartupPath & "\file_log")
        End If
    End Sub

    Public Sub getDataXML()
        list_xml_login.Clear()
        ' Leaves the list empty if today's file does not exist yet. getData creates only the
        ' folder, not the file.
        If Not File.Exists(strPathLogin) Then Return
        MyXML.Load(strPathLogin)

        listNode = MyXML.GetElementsByTagName("m_xml_log")
        For Each node As Xml.XmlNode In listNode
            ' If a node lacks any of the three child elements, SelectSingleNode returns Nothing
            ' and reading InnerText throws.
            list_xml_login.Add(New m_xml_log() With {
                .datetime = node.SelectSingleNode("datetime").InnerText,
                .aktivitas = node.SelectSingleNode("aktivitas").InnerText,
                .data = node.SelectSingleNode("data").InnerText
            })
        Next
    End Sub

    ''' <summary>
    ''' The timestamp is stored as formatted text, not as a Date, so later reads get back the same
    ''' string.
    ''' </summary>
    Public Sub createXMLLog(aktivitas As String, data As String)
        list_xml_login.Add(New m_xml_log() With {
            .datetime = Date.Now.ToString("dd MMM yyyy HH:mm:ss"),
            .aktivitas = aktivitas,
            .data = data
        })
        serializer = New Xml.Serialization.XmlSerializer(GetType(List(Of m_xml_log)))
        ' StreamWriter truncates the file. A List(Of m_xml_log) serializes as an ArrayOfM_xml_log
        ' root with one m_xml_log element per entry, which is the tag getDataXML searches for.
        Using file As TextWriter = New StreamWriter(strPathLogin)
            serializer.Serialize(file, list_xml_login)
        End Using
    End Sub

    ''' <summary>
    ''' This follows the same append-and-rewrite pattern. The list holds only what getDataXMLAllIp
    ''' loaded, so without that call first the file is replaced by the new entry alone.
    ''' </summary>
    Public Sub createXMLIPAddress(ip_address As String, nama As String, kategori As String)
        list_xml_ip_address.Add(New m_xml_ip_address() With {
            .ipaddress = ip_address,
            .namaip = nama,
            .kategori = kategori
        })
        serializer = New Xml.Serialization.XmlSerializer(GetType(List(Of m_xml_ip_address)))
        Using file As TextWriter = New StreamWriter(strPathIpAddress)
            serializer.Serialize(file, list_xml_ip_address)
        End Using
    End Sub

    Public Sub getDataXMLAllIp()
        list_xml_ip_address.Clear()
        ' Unlike getDataXML, there is no existence check, so a missing file makes Load throw.
        MyXML.Load(strPathIpAddress)
        listNode = MyXML.GetElementsByTagName("m_xml_ip_address")

        For Each node As Xml.XmlNode In listNode
            list_xml_ip_address.Add(New m_xml_ip_address() With {
                .ipaddress = node.SelectSingleNode("ipaddress").InnerText,
                .namaip = node.SelectSingleNode("namaip").InnerText,
                .kategori = node.SelectSingleNode("kategori").InnerText
            })
        Next
    End Sub

    ''' <summary>
    ''' This reads the file directly rather than the cached list. The result therefore includes
    ''' entries written by createXMLIPAddress, and it is an empty list when none match.
    ''' </summary>
    Public Function getDataXMLIPAddressByKategori(kategori As String) As List(Of String)
        Dim data As New List(Of String)
        MyXML.Load(strPathIpAddress)
        listNode = MyXML.GetElementsByTagName("m_xml_ip_address")
        For Each node As Xml.XmlNode In listNode
            ' The comparison is exact and case-sensitive, so a kategori differing only in case
            ' does not match.
            If node.SelectSingleNode("kategori").InnerText = kategori Then
                data.Add(node.SelectSingleNode("ipaddress").InnerText)
            End If
        Next
        Return data
    End Function
End Module

Public Class m_xml_log
    ''' <summary>
    ''' The element names match the tags that getDataXML looks up.
    ''' </summary>
    <Xml.Serialization.XmlElement("datetime")>
    Public Property datetime As String
    <Xml.Serialization.XmlElement("aktivitas")>
    Public Property aktivitas As String
    <Xml.Serialization.XmlElement("data")>
    Public Property data As String
End Class

Public Class m_xml_ip_address
    <Xml.Serialization.XmlElement("ipaddress")>
    Public Property ipaddress As String
    <Xml.Serialization.XmlElement("namaip")>
    Public Property namaip As String
    <Xml.Serialization.XmlElement("kategori")>
    Public Property kategori As String
End Class

''' <summary>
''' Like the other data classes below, every property is a String, so callers must convert
''' quantities and flags themselves.
''' </summary>
Public Class Satuan
    Public Property id As String
    Public Property nama As String
    Public Property qty As String
    Public Property is_paten As String
End Class

Public Class GudangEtalase
    Public Property id As String
    Public Property nama As String
    Public Property id_gudang As String
    Public Property nama_gudang As String
    Public Property id_outlet As String
    Public Property nama_outlet As String
End Class

Public Class Gudang
    Public Property id As String
    Public Property nama As String
    Public Property alamat As String
    Public Property telepon As String
End Class

Public Class Pegawai
    Public Property id As String
    Public Property nama As String
    Public Property jabatan As String
    Public Property telepon As String
    ''' <summary>
    ''' A Pegawai carries its Akun as a nested object whose id_pegawai and nama_pegawai repeat the
    ''' employee's own fields.
    ''' </summary>
    Public Property akun As Akun
End Class

Public Class Akun
    Public Property id_pegawai As String
    Public Property nama_pegawai As String
    Public Property jabatan As String
    Public Property is_deleted As String
    Public Property username As String
    Public Property id_akun As String
End Class

Public Class Supplier
    Public Property id_supplier As String
    Public Property nama_supplier As String
    Public Property deposit As String
    Public Property alamat As String
    Public Property no_telp As String
    Public Property email As String
    Public Property limit_jatuh_tempo As String
    Public Property id_kota As String
    Public Property provinsi As String
    Public Property kota As String
End Class

Public Class SupplierDataSource
    Public Property id As String
    Public Property nama As String
    Public Property saldo_deposit As String
End Class

Public Class Kota
    Public Property id As String
    Public Property nama As String
    Public Property provinsi As String
End Class

Public Class Kategori
    Public Property id As String
    Public Property nama As String
    Public Property id_on_outlet_fr As String
End Class

Public Class Merk
    Public Property id As String
    Public Property nama As String
    Public Property id_on_outlet_fr As String
End Class
''' <summary>
''' Quantity and unit cost are strings, so any arithmetic needs explicit parsing.
''' </summary>
Public Class History_harga_poko
    Public Property type As String
    Public Property qty As String
    Public Property harga_pokok_satuan As String
    Public Property id_pembelian As String
End Class
