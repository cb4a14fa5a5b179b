Public Class Common
    Public Shared usuario As String
    Public Shared pwd As String
End Class

Public Class Conexiones
    Private Shared _servidor As String
    Private Shared _servidorWS As String
    Private Shared _base As String
    Private Shared _baseSegura As String

    Public Function GetTodosLosServidoresSQLServer() As System.Data.DataTable
        Return Microsoft.SqlServer.Management.Smo.SmoApplication.EnumAvailableSqlServers(False)
    End Function

    Public Function ChequearConexion(ByVal servidor As String, ByVal usuario As String, ByVal pwd As String) As Boolean

    End Function

    Public Shared Property Servidor() As String
        Get
            Return _servidor
        End Get
        Set(ByVal Value As String)
            _servidor = Value
        End Set
    End Property

    Public Shared Property ServidorWS() As String
        Get
            Return _servidorWS
        End Get
        Set(ByVal Value As String)
            _servidorWS = Value
        End Set
    End Property

    Public Shared Property Base() As String
        Get
            Return _base
        End Get
        Set(ByVal Value As String)
            _base = Value
        End Set
    End Property

    Public Shared Property BaseSegura() As String
        Get
            Return _baseSegura
        End Get
        Set(ByVal Value As String)
            _baseSegura = Value
        End Set
    End Property

End Class

Public Class Criptografia
    Private _pk As String

    Public Sub New()
        'La pwd debe ser la misma con la que fue encriptado el dato
        _pk = "<clave-secreta>"
    End Sub


    ''' <summary>
    ''' encripta una cadena en base 64.
    ''' </summary>
    ''' <param name="cadena">cadena a encriptar</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Encriptar(ByVal cadena As String) As String

        'creamos el objeto PasswordDeriveBytes para crear la clave a partir de _pk. 
        Dim pdb As New System.Security.Cryptography.PasswordDeriveBytes(_pk, Nothing)

        'vamos a derivar la clave del objeto PasswordDeriveBytes. Usamos 32 bytes ya que el Rijndael soporta de 128bits a 256bits y usa múltiplos de 16 (128, 192 y 256)
        Dim key() As Byte = pdb.GetBytes(32)
        'creamos nuestro Rijndael
        Dim _enc As System.Security.Cryptography.Rijndael = System.Security.Cryptography.Rijndael.Create()
        Dim encriptado() As Byte = Nothing
        Dim final() As Byte = Nothing 'array de byte final que se usará para concatenar el IV y el encriptado y así obtener un string.
        Try
            _enc.Key = key ' Asigna como clave al Rijndael . 
            _enc.GenerateIV() 'Generamos el IV aleatorio

            Dim dataToEncrypt() As Byte
            dataToEncrypt = System.Text.Encoding.UTF8.GetBytes(cadena) 'supongo que codifica la cadena para encriptarse

            encriptado = _enc.CreateEncryptor().TransformFinalBlock(dataToEncrypt, 0, dataToEncrypt.Length) 'que lo parsee a bytes

            final = New Byte(_enc.IV.Length + encriptado.Length) {}
            _enc.IV.CopyTo(final, 0)
            encriptado.CopyTo(final, _enc.IV.Length)

        Catch ex As Exception
            'Si hay error lanzamos una excepción.
            Throw ex
        Finally
            _enc.Clear()
        End Try

        Return Convert.ToBase64String(final)
    End Function

    ''' <summary>
    ''' desencripta una cadena en Base64.
    ''' </summary>
    ''' <param name="cadena">cadena a desencriptar</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Desencriptar(ByVal cadena As String) As String

        'creamos el objeto PasswordDeriveBytes para crear la clave a partir de _pk. 
        Dim pdb As New System.Security.Cryptography.PasswordDeriveBytes(_pk, Nothing)

        'vamos a derivar la clave del objeto PasswordDeriveBytes. Usamos 32 bytes ya que el Rijndael soporta de 128bits a 256bits y usa múltiplos de 16 (128, 192 y 256)
        Dim key() As Byte = pdb.GetBytes(32)

        Dim dataToDecrypt() As Byte
        dataToDecrypt = Convert.FromBase64String(cadena)

        'creamos nuestro Rijndael
        Dim _enc As System.Security.Cryptography.Rijndael = System.Security.Cryptography.Rijndael.Create()

        Dim iv(_enc.IV.Length - 1) As Byte
        'Encriptar agrega un byte final que no forma parte del encriptado
        Dim encriptada((dataToDecrypt.Length - _enc.IV.Length - 2)) As Byte
        Dim final As String = String.Empty
        Try
            _enc.Key = key ' Asigna como clave al Rijndael . 
            'separamos el IV del texto encriptado
            Array.Copy(dataToDecrypt, iv, iv.Length)
            Array.Copy(dataToDecrypt, iv.Length, encriptada, 0, encriptada.Length)
            _enc.IV = iv 'Le pasamos el IV en el array de bytes al objeto encriptador.
            final = System.Text.Encoding.UTF8.GetString(_enc.CreateDecryptor().TransformFinalBlock(encriptada, 0, encriptada.Length))
        Catch ex As Exception
            'Si hay error lanzamos una excepción.
            Throw
        Finally
            _enc.Clear()
        End Try

        Return final

    End Function


    Public Function EncryptString128Bit(ByVal vstrTextToBeEncrypted As String, ByVal vstrEncryptionKey As String) As String
        Dim bytValue() As Byte
        Dim bytEncrypted() As Byte = Nothing
        Dim bytKey() As Byte
        Dim bytIV() As Byte = {121, 241, 10, 1, 132, 74, 11, 39, 255, 91, 45, 78, 14, 211, 22, 62}
        Dim lngStrLen As Integer
        Dim lngI As Integer
        Dim objMemoryStream As IO.MemoryStream
        Dim objCryptoStream As Security.Cryptography.CryptoStream
        Dim objRijndaelManaged As Security.Cryptography.RijndaelManaged

        'Open a MemoryStream to encrypt into
        objMemoryStream = New IO.MemoryStream()

        'Remove null characters if any.
        vstrTextToBeEncrypted = StripNullCharacters(vstrTextToBeEncrypted)

        'Convert the supplied plain text string into a byte array
        bytValue = System.Text.Encoding.UTF8.GetBytes(vstrTextToBeEncrypted.ToCharArray)

        ' ----- Create the encryption key from the encryption password.
        ' Get the length of the encryption key string.
        lngStrLen = Len(vstrEncryptionKey)

        ' Determine the size of the array needed to store the encryption key.
        If lngStrLen >= 32 Then
            ' We will use the first 256 bits of the encryption password
            ' as the encryption key if the password is longer than
            ' 32 characters.
            vstrEncryptionKey = Left(vstrEncryptionKey, 32)
        Else
            ' If the password is shorter than 32 characters,
            ' pad the password with Xs.
            lngStrLen = Len(vstrEncryptionKey)
            lngI = 32 - lngStrLen
            vstrEncryptionKey = vstrEncryptionKey & StrDup(lngI, "X")
        End If

        ' Convert encryption key string to byte array.
        bytKey = System.Text.Encoding.UTF8.GetBytes(vstrEncryptionKey.ToCharArray)

        'Create encryptor
        objRijndaelManaged = New Security.Cryptography.RijndaelManaged

        'Create CryptoStream
        Try
            objCryptoStream = New Security.Cryptography.CryptoStream(objMemoryStream, _
            objRijndaelManaged.CreateEncryptor(bytKey, bytIV), _
            Security.Cryptography.CryptoStreamMode.Write)

            'Write encrypted string into the MemoryStream
            objCryptoStream.Write(bytValue, 0, bytValue.Length)
            objCryptoStream.FlushFinalBlock()

            'Convert MemoryStream to byte array
            bytEncrypted = objMemoryStream.ToArray

            objMemoryStream.Close()
            objCryptoStream.Close()

        Catch
            Throw
        End Try

        Return Convert.ToBase64String(bytEncrypted)
    End Function

    Public Function DecryptString128Bit(ByVal vstrStringToBeDecrypted As String, _
            ByVal vstrDecryptionKey As String) As String
        Dim bytKey() As Byte
        Dim bytIV() As Byte = {121, 241, 10, 1, 132, 74, 11, 39, 255, 91, 45, 78, 14, 211, 22, 62}
        Dim bytDataToBeDecrypted() As Byte
        Dim bytTemp() As Byte
        Dim lngStrLen As Integer
        Dim lngI As Integer
        Dim objRijndaelManaged As Security.Cryptography.RijndaelManaged
        Dim objMemoryStream As IO.MemoryStream
        Dim objCryptoStream As Security.Cryptography.CryptoStream

        ' Create a new instance of the RijndaelManaged
        ' class.  This generates a new key and initialization 
        ' vector (IV).
        objRijndaelManaged = New Security.Cryptography.RijndaelManaged
        Dim strReturnString As String = String.Empty
        bytDataToBeDecrypted = Convert.FromBase64String(vstrStringToBeDecrypted)

        ' ----- Create the encryption key from the encryption password.
        ' Get the length of the encryption key string.
        lngStrLen = Len(vstrDecryptionKey)

        ' Determine the size of the array needed to store the encryption key.
        If lngStrLen >= 32 Then
            ' We will use the first 256 bits of the encryption password
            ' as the encryption key if the password is longer than
            ' 32 characters.
            vstrDecryptionKey = Left(vstrDecryptionKey, 32)
        Else
            ' If the password is shorter than 32 characters,
            ' pad the password with Xs.
            lngStrLen = Len(vstrDecryptionKey)
            lngI = 32 - lngStrLen
            vstrDecryptionKey = vstrDecryptionKey & StrDup(lngI, "X")
        End If

        ' Convert decryption key string to byte array.
        bytKey = System.Text.Encoding.UTF8.GetBytes(vstrDecryptionKey.ToCharArray)

        ' Open a memorystream with the related bytes
        ReDim bytTemp(bytDataToBeDecrypted.Length)
        objMemoryStream = New IO.MemoryStream(bytDataToBeDecrypted)

        ' Instanciate a new encryptor from our Rijndael class
        ' We give the Key, IV to the Rijndael class and
        ' retrieve the related decryptor
        Try
            objCryptoStream = New Security.Cryptography.CryptoStream(objMemoryStream, objRijndaelManaged.CreateDecryptor(bytKey, bytIV), Security.Cryptography.CryptoStreamMode.Read)

            ' Read out decrypted value from the CryptoStream 
            ' using our MemoryStream
            objCryptoStream.Read(bytTemp, 0, bytTemp.Length)
            objCryptoStream.FlushFinalBlock()
            objMemoryStream.Close()
            objCryptoStream.Close()

        Catch ex As Security.Cryptography.CryptographicException
            Throw
        Catch ex As Exception
        End Try


        Return StripNullCharacters(System.Text.Encoding.UTF8.GetString(bytTemp))

    End Function

    ' This function strips all null (0) characters in the string  
    Function StripNullCharacters(ByVal vstrStringWithNulls As String) As String

        Dim intPosition As Integer
        Dim strStringWithoutNulls As String

        strStringWithoutNulls = vstrStringWithNulls

        intPosition = 1
        Do While intPosition > 0
            intPosition = InStr(intPosition, vstrStringWithNulls, vbNullChar)

            If intPosition > 0 Then
                strStringWithoutNulls = _
                Left$(strStringWithoutNulls, intPosition - 1) & _
                Right$(strStringWithoutNulls, Len(strStringWithoutNulls) - intPosition)
            End If

            If intPosition > strStringWithoutNulls.Length Then
                Exit Do
            End If

        Loop

        Return strStringWithoutNulls
    End Function

End Class

Public Class BrivitiaException
    Inherits Exception

    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal mensaje As String)
        MyBase.New(mensaje)
    End Sub
End Class

Public Class BrivitiaTrace
    Private _loguea As Boolean = False
    Private _ruta As String = "C:\Brivitia\Log"

    Public Sub New(ByVal loguea As Boolean)
        _loguea = loguea
        If _loguea AndAlso Not System.IO.Directory.Exists(_ruta) Then
            System.IO.Directory.CreateDirectory(_ruta)
        End If
    End Sub

    Public Sub LogAbrir(ByVal file As String, ByVal nombreTrace As String)
        If _loguea Then
            Dim strLogFile As String = _ruta & "\" & file
            Trace.Listeners.Add(New TextWriterTraceListener(strLogFile, nombreTrace))
            Trace.AutoFlush = False
            Trace.WriteLine("Comienza Trace-----------------------------------------------------------------------------------")

        End If
    End Sub

    Public Sub LogAgregarMensaje(ByVal mensaje As String)
        If _loguea Then
            Trace.WriteLine("Fecha hora=""" & DateTime.Now.ToString("dd/MM/yyyy HH:mm:ss") & """: " & mensaje)

        End If
    End Sub

    Public Sub LogCerrar(ByVal nombreTrace As String)
        If _loguea Then
            Trace.WriteLine("Termina Trace-----------------------------------------------------------------------------------")
            Trace.Flush()

            Dim listener As TraceListener = Trace.Listeners(nombreTrace)
            Trace.Listeners.Remove(nombreTrace)
            If listener IsNot Nothing Then listener.Close()
        End If
    End Sub

End Class
