' Wraps a native access-control communication library behind one connection handle, h. A caller
' first opens a link with Conectar_TCP or Conectar_RS485, which build a key=value connection
' string from the address and the TimeOut and Password properties. The read, write and delete
' methods then pass h to the library with a table name taken from a Tablas member name, and
' Desconectar releases the handle. Every operation checks h first and fails, or returns empty
' output, when no connection is open. Read results are decoded from fixed-size byte buffers with
' the system default encoding.
Imports System.Text

Namespace Brivitia.SiCAP.Win
Public Class FingerWrapper
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Access Control Communication
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Declare Function PullLastError Lib "plcommpro.dll" () As Integer
    Public Declare Function Connect Lib "C:\\WINDOWS\\system32\\plcommpro.dll" (ByVal Parameters As String) As IntPtr

    Public Declare Sub Disconnect Lib "plcommpro.dll" (ByVal h As IntPtr)
    Public Declare Function SetDeviceParam Lib "plcommpro.dll" (ByVal h As IntPtr, ByVal itemvalues As String) As Integer
    Public Declare Function GetDeviceParam Lib "plcommpro.dll" (ByVal h As IntPtr, ByRef buffer As Byte, ByVal buffersize As Integer, ByVal itemvalues As String) As Integer
    Public Declare Function ControlDevice Lib "plcommpro.dll" (ByVal h As IntPtr, ByVal operationid As Integer, ByVal param1 As Integer, ByVal param2 As Integer, ByVal param3 As Integer, ByVal param4 As Integer, ByVal options As String) As Integer
    Public Declare Function SetDeviceData Lib "plcommpro.dll" (ByVal h As IntPtr, ByVal tablename As String, ByVal data As String, ByVal options As String) As Integer
    Public Declare Function GetDeviceData Lib "plcommpro.dll" (ByVal h As IntPtr, ByRef buffer As Byte, ByVal buffersize As Integer, ByVal tablename As String, ByVal filename As String, ByVal filter As String, ByVal options As String) As Integer
    Public Declare Function GetDeviceDataCount Lib "plcommpro.dll" (ByVal h As IntPtr, ByVal tablename As String, ByVal filter As String, ByVal options As String) As Integer
    Public Declare Function DeleteDeviceData Lib "plcommpro.dll" (ByVal h As IntPtr, ByVal tablename As String, ByVal data As String, ByVal options As String) As Integer
    Public Declare Function GetRTLog Lib "plcommpro.dll" (ByVal h As IntPtr, ByRef buffer As Byte, ByVal buffersize As Integer) As Integer

#Region "Variables"
    ''' <summary>
    ''' This is the only connection handle. IntPtr.Zero means not connected, and each method tests
    ''' it before calling the library.
    ''' </summary>
    Private h As IntPtr = IntPtr.Zero
    ''' <summary>
    ''' The timeout and password are read only when a connection string is built, so changing them
    ''' after connecting has no effect until the next connect.
    ''' </summary>
    Private _timeout As Integer = 2000
    Private _password As String = ""

    Public Enum Operacion
        Output_operation = 0
        Cancel_alarm = 1
        Restart_device = 2
        Start_or_over_normally_open = 3
    End Enum

    ''' <summary>
    ''' Get, Set and Delete send the member name as the device table name, so renaming a member changes
    ''' the table that is addressed.
    ''' </summary>
    Public Enum Tablas
        user = 0
        userauthorize = 1
        holiday = 2
        timezone = 3
        transaction = 4
        firstcard = 5
        multimcard = 6
        inoutfun = 7
        templatev10 = 8
    End Enum

    Public Property TimeOut() As Integer
        Get
            Return _timeout
        End Get
        Set(ByVal value As Integer)
            _timeout = value
        End Set
    End Property

    Public Property Password() As String
        Get
            Return _password
        End Get
        Set(ByVal value As String)
            _password = value
        End Set
    End Property
#End Region

#Region "Metodos Publicos"

    Public Function Conectar_TCP(ByVal ipAddress As String, ByVal port As Integer) As Boolean
        Dim connected As Boolean
        Dim connectStr As String = ""

        ' fake protcol=TCP,ipaddress=192.168.1.201,port=4370,timeout=4000,passwd=
        connectStr = String.Format("protocol=TCP,ipaddress={0},port={1},timeout={2},passwd={3}", ipAddress, port, Me._timeout, Me.Password)
        ' connect now
        If IntPtr.Zero = h Then
            h = Connect(connectStr)
            If h <> IntPtr.Zero Then
                connected = True
            Else
                connected = False
            End If
        End If

        Return connected
    End Function

    Public Function Conectar_RS485(ByVal port As String, ByVal baudrate As Integer, ByVal deviceid As Integer) As Boolean
        Dim connected As Boolean
        Dim connectStr As String = ""
        ' fake protcol=RS485,port=COM1,baudrate=38400bps,deviceid=1,timeout=4000,passwd=
        connectStr = String.Format("protocol=RS485,port={0},baudrate={1}bps,deviceid={2},timeout={3},passwd={4}", port, baudrate, deviceid, Me._timeout, Me._password)
        ' connect now
        If IntPtr.Zero = h Then
            h = Connect(connectStr)
            If h <> IntPtr.Zero Then
                connected = True
            Else
                connected = False
            End If
        End If

        Return connected
    End Function

    Public Sub Desconectar()
        If IntPtr.Zero <> h Then
            Disconnect(h)
            ' Clearing the handle lets a later Conectar_TCP or Conectar_RS485 open a new
            ' connection.
            h = IntPtr.Zero
        End If
    End Sub

    Public Function GetRTLog() As List(Of String)
        Dim ret As Integer
        Dim logs As String() = Nothing
        Dim buffSize As Integer = 256
        Dim bufferr(255) As Byte
        If IntPtr.Zero <> h Then
            ' get now
            ret = GetRTLog(h, bufferr(0), buffSize)
            If ret >= 0 Then
                ' The whole buffer is decoded, not only the bytes that were written, so the last
                ' item can carry trailing null characters. Items are split on commas.
                logs = Encoding.Default.GetString(bufferr).Split(",")
            End If
        Else
            ' Without a connection, a message box is shown and an empty list is returned.
            MessageBox.Show("Conexión con el dispositivo falló!")
        End If

        If logs Is Nothing Then
            Return New List(Of String)()
        End If

        Return New List(Of String)(logs)
    End Function

    Public Function ControlarDispositivo(ByVal idOperacion As Operacion) As Boolean

    End Function

    ''' <summary>
    ''' Reads the table named by the member name, as SetDataTable writes it: every field, or for
    ''' Tablas.user the card, pin, password, group and validity fields.
    ''' </summary>
    Public Function GetDataTable(ByVal tabla As Tablas) As String
        Dim ret As Integer = 0
        Dim tableName As String = tabla.ToString
        ' Until it is overwritten for Tablas.user, strReq asks for every field.
        Dim strReq As String = "*"

        ' The table is read into a 1 MiB buffer and the full buffer is decoded, so the returned
        ' string keeps any null characters that follow the data.
        Dim buffSize As Integer = 1024 * 1024
        Dim bufferr(buffSize - 1) As Byte
        Dim strFileName As String = ""
        Dim res As String = ""

        ' FORMATEAR ENCABEZADOS DE COLUMNAS
        If tabla = Tablas.user Then
            tableName = "user"
            ' For user rows, the requested fields are tab-separated names in this order instead of
            ' "*".
            strReq = "CardNo" & vbTab & "Pin" & vbTab & "Password" & vbTab & "Group" & vbTab & "StartTime" & vbTab & "EndTime"
        End If

        ' If there is no connection, or the call returns a negative code, a message box is shown
        ' and an empty string is returned.
        If IntPtr.Zero <> h Then
            ' get now
            ret = GetDeviceData(h, bufferr(0), buffSize, tableName, strReq, "", strFileName)
        Else
            MessageBox.Show("Connect device failed!")
            Return res
        End If

        If ret >= 0 Then
            res = Encoding.Default.GetString(bufferr)
        Else
            MessageBox.Show("Get data failed.The error is " & ret)
        End If

        Return res

    End Function

    Public Function SetDataTable(ByVal tabla As Tablas, ByVal cadena As String) As Boolean
        Dim tableName As String = tabla.ToString
        Dim strDatos As String = cadena
        Dim options As String = ""
        Dim ret As Integer

        ' An empty data string returns False before the library is called, and so does a missing
        ' connection. Otherwise, any non-negative return code counts as success.
        If strDatos = "" Then
            Return False
        End If

        If IntPtr.Zero <> h Then
            ' get now
            ret = SetDeviceData(h, tableName, strDatos, options)
        Else

            Return False
        End If

        If ret >= 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    Private Sub SetParametros()
    End Sub

    Private Sub GetParametros()
        If IntPtr.Zero <> h Then
        End If
    End Sub

    Private Sub DataCount()
    End Sub

    Public Function DeleteDataTable(ByVal tabla As Tablas, ByVal cadena As String) As Boolean
        Dim ret As Integer
        Dim tableName As String = tabla.ToString
        Dim strDatos As String = cadena
        Dim options As String = ""

        ' The same rules as SetDataTable apply here: empty data or no connection gives False, and
        ' a non-negative return code counts as success.
        If strDatos = "" Then
            Return False
        End If

        If IntPtr.Zero <> h Then
            ' delete now
            ret = DeleteDeviceData(h, tableName, strDatos, options)
        Else
            Return False
        End If

        If ret >= 0 Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region

End Class
End Namespace
