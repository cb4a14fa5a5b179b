' Wraps one zkemkeeper CZKEMClass COM object for a device addressed as machine number 1, covering
' connection, attendance-log reading, user upload, fingerprint template upload and download, and
' enrollment. Conectar_TCP must succeed first, because it sets EstaConectado, and every other
' operation except GetRTLog checks that flag before touching the device. The user, table, log and
' fingerprint-upload operations disable the device around the SDK call and re-enable it in a
' Finally block. When an SDK call reports failure, the last error code is fetched and thrown as
' ZKEMKeeperException, in most methods only when it is nonzero. Enrollment is asynchronous:
' EnrolarPersona starts it, and the OnEnrollFingerEx handler reports the outcome through the
' EnrolamientoFinalizado event.
Imports zkemkeeper

Namespace Brivitia.SiCAP.Win
Public Class ZKEMKeeperWrapper
    ''' <summary>
    ''' Every SDK call in this class addresses the device by this machine number; the TCP connection
    ''' itself is made by address and port, not by this value.
    ''' </summary>
    Private Const iMachineNumber As Integer = 1

#Region " Objeto COM "
    ''' <summary>
    ''' Single COM instance created with the wrapper; WithEvents lets OnEnrollFingerEx below receive
    ''' its enrollment events.
    ''' </summary>
    Public WithEvents axCZKEM1 As New CZKEMClass
    Public Event EnrolamientoFinalizado(ByVal sender As Object, ByVal e As EnrolamientoFinalizadoEventArgs)


#End Region

    ''' <summary>
    ''' DeleteDataTable passes these values unchanged to ClearData as the table to clear.
    ''' </summary>
    Public Enum Tablas
        AttendanceRecords = 1
        FingerprintTemplate = 2
        Note = 3
        OperationRecords = 4
        UserInformation = 5
    End Enum

    ''' <summary>
    ''' Raw SDK integers are cast onto this enum and InOutMode without a range check, so an unlisted
    ''' mode is kept as an undefined enum value.
    ''' </summary>
    Public Enum VerifyMode
        Password = 0
        FingerPrint = 1
        IDCard = 2
    End Enum

    Public Enum InOutMode
        CheckIn = 0
        CheckOut = 1
        BreakOut = 2
        BreakIn = 3
    End Enum

    Public Enum UserPrivilege
        CommonUser = 0
        Registrator = 1
        Administrator = 2
        SuperAdministrator = 3
    End Enum

#Region " Conexión "
    ''' <summary>
    ''' Set only by a successful Conectar_TCP and cleared by Desconectar; the setter is public, so
    ''' callers can also change it without touching the device.
    ''' </summary>
    Public Property EstaConectado As Boolean

    ''' <summary>
    ''' Returns False without reconnecting when already connected; a failed connection throws
    ''' instead of returning False.
    ''' </summary>
    Public Function Conectar_TCP(ByVal ipAddress As String, ByVal port As Integer, ByVal commKey As Integer) As Boolean
        If EstaConectado Then Return False

        ' Set before Connect_Net so the key is in effect for this connection attempt.
        axCZKEM1.SetCommPassword(commKey)

        If axCZKEM1.Connect_Net(ipAddress, port) Then
            EstaConectado = True
            Return True
        Else
            Dim iError As Integer = 0
            axCZKEM1.GetLastError(iError)

            ' Unlike the other methods, this throws even when the last error code is 0.
            Throw New ZKEMKeeperException(String.Format("Error conectando a dispotivo: {0}", iError), iError)
        End If
    End Function

    ''' <summary>
    ''' Does nothing when not connected, so repeated calls issue only one Disconnect.
    ''' </summary>
    Public Sub Desconectar()
        If Not EstaConectado Then Return

        axCZKEM1.Disconnect()
        EstaConectado = False
    End Sub
#End Region

#Region " Lectura "
    ''' <summary>
    ''' One attendance record; the overloads convert the two raw SDK read formats into typed values
    ''' and all funnel into the first constructor.
    ''' </summary>
    Public Class GetRTLogValue
        Public Property EnrollNumber As Long
        Public Property VerifyMode As VerifyMode
        Public Property InOutMode As InOutMode
        Public Property FechaHora As Date

        Public Sub New(ByVal EnrollNumber As Long, ByVal VerifyMode As VerifyMode, ByVal InOutMode As InOutMode, ByVal Time As Date)
            Me.New()
            Me.EnrollNumber = EnrollNumber
            Me.VerifyMode = VerifyMode
            Me.InOutMode = InOutMode
            Me.FechaHora = Time
        End Sub
        Public Sub New(ByVal EnrollNumber As Long, _
                       ByVal VerifyMode As Long, _
                       ByVal InOutMode As Long, _
                       ByVal Time As String)
            ' Example: VerifyMode 1 and InOutMode 0 become FingerPrint and CheckIn. The
            ' Long-to-Integer conversion throws OverflowException outside Integer range, and
            ' Date.Parse uses the current culture, so the device time string must be in a format
            ' it accepts.
            Me.New(EnrollNumber, CType(Convert.ToInt32(VerifyMode), ZKEMKeeperWrapper.VerifyMode), CType(Convert.ToInt32(InOutMode), ZKEMKeeperWrapper.InOutMode), Date.Parse(Time))
        End Sub
        Public Sub New(ByVal EnrollNumber As Long, _
                       ByVal VerifyMode As Long, _
                       ByVal InOutMode As Long, _
                       ByVal Year As Integer, _
                       ByVal Month As Integer, _
                       ByVal Day As Integer, _
                       ByVal Hour As Integer, _
                       ByVal Minute As Integer, _
                       ByVal Second As Integer)
            ' New Date throws ArgumentOutOfRangeException for an impossible date such as month 13.
            Me.New(EnrollNumber, CType(Convert.ToInt32(VerifyMode), ZKEMKeeperWrapper.VerifyMode), CType(Convert.ToInt32(InOutMode), ZKEMKeeperWrapper.InOutMode), New Date(Year, Month, Day, Hour, Minute, Second))
        End Sub
        ''' <summary>
        ''' Private so a record can be built only through the converting constructors.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' Returns the attendance records read from the device and then clears its log, so each
    ''' successful call yields only records added since the previous clear. The device is disabled
    ''' for the duration and re-enabled in Finally even when an exception escapes.
    ''' </summary>
    Public Function GetRTLog() As List(Of GetRTLogValue)
        Dim retval As New List(Of GetRTLogValue)

        axCZKEM1.EnableDevice(iMachineNumber, False)

        Try
            ' The return value is ignored; the outcome is judged by ReadGeneralLogData below.
            axCZKEM1.ReadNewGLogData(iMachineNumber)

            Dim iEnrollNumber As Integer
            Dim iVerifyMode As Integer
            Dim iInOutMode As Integer
            Dim WorkCode As Integer

            If axCZKEM1.ReadGeneralLogData(iMachineNumber) Then
                ' Publicos.HuellasModo selects the SDK call family: 0 reads numeric enroll numbers
                ' with a time string, and any other value uses the SSR calls with string IDs and
                ' separate date parts.
                If Publicos.HuellasModo = 0 Then
                    Dim sTime As String = ""
                    ' Each successful call loads the next record into the ByRef variables; the
                    ' loop ends when the SDK returns False.
                    While axCZKEM1.GetGeneralLogDataStr(iMachineNumber, iEnrollNumber, iVerifyMode, iInOutMode, sTime)
                        retval.Add(New GetRTLogValue(iEnrollNumber, iVerifyMode, iInOutMode, sTime))
                    End While
                Else
                    Dim sIdentifyNumber As String = ""
                    Dim sVerifyMode As Integer, sInOutMode As Integer
                    Dim iYear As Integer, iMonth As Integer, iDay As Integer, iHour As Integer, iMinute As Integer, iSecond As Integer
                    ' WorkCode is read but not stored in the result.
                    While axCZKEM1.SSR_GetGeneralLogData(iMachineNumber, sIdentifyNumber, sVerifyMode, sInOutMode,
                         iYear, iMonth, iDay, iHour, iMinute, iSecond, WorkCode)
                        ' Convert.ToInt64 turns an ID string such as "1024" into 1024 and throws
                        ' FormatException for a non-numeric ID, which ends the read before the log
                        ' is cleared.
                        retval.Add(New GetRTLogValue(Convert.ToInt64(sIdentifyNumber), sVerifyMode, sInOutMode,
                         iYear, iMonth, iDay, iHour, iMinute, iSecond))
                    End While
                End If

                ' Clearing happens only after all records are in retval; if clearing fails with
                ' error code 0, the records are still returned, without a refresh.
                If axCZKEM1.ClearGLog(iMachineNumber) Then
                    axCZKEM1.RefreshData(iMachineNumber)
                Else
                    Dim iErrorCode As Integer = 0
                    axCZKEM1.GetLastError(iErrorCode)

                    If iErrorCode <> 0 Then
                        Throw New ZKEMKeeperException(String.Format("Error limpiando información del dispositivo: {0}", iErrorCode), iErrorCode)
                    End If
                End If
            Else
                ' A failed read with error code 0 returns the empty list.
                Dim iErrorCode As Integer = 0
                axCZKEM1.GetLastError(iErrorCode)

                If iErrorCode <> 0 Then
                    Throw New ZKEMKeeperException(String.Format("Error leyendo información del dispositivo: {0}", iErrorCode), iErrorCode)
                End If
            End If
        Finally
            axCZKEM1.EnableDevice(iMachineNumber, True)
        End Try

        Return retval
    End Function
#End Region

#Region " Persona "
    ''' <summary>
    ''' Describes a user to write to the device; IdePesona is the enroll number, sent either as an
    ''' Integer or as its decimal string depending on Publicos.HuellasModo.
    ''' </summary>
    Public Structure Persona
        Public Property IdePesona As Integer
        Public Property NombrePersona As String
        Public Property Password As String
        Public Property Privilege As UserPrivilege
        Public Property Enabled As Boolean
        Public Property CardNumber As String

        Public Sub New(ByVal idPersona As Integer, _
                       ByVal nombrePersona As String, _
                       ByVal cardNumber As String)
            ' Short form: empty password, CommonUser privilege and enabled.
            Me.New(idPersona, nombrePersona, "", UserPrivilege.CommonUser, True, cardNumber)
        End Sub

        Public Sub New(ByVal idPersona As Integer, _
                       ByVal nombrePersona As String, _
                       ByVal password As String, _
                       ByVal privilege As UserPrivilege, _
                       ByVal enabled As Boolean, _
                       ByVal cardNumber As String)
            ' Me.New() zero-initializes the structure before the properties are assigned.
            Me.New()
            Me.IdePesona = idPersona
            Me.NombrePersona = nombrePersona
            Me.Password = password
            Me.Privilege = privilege
            Me.Enabled = enabled
            Me.CardNumber = cardNumber
        End Sub
    End Structure
    ''' <summary>
    ''' Clears one whole table on the device. Returns False when not connected and throws on a
    ''' nonzero SDK error; a failure with error code 0 falls through to the Function's default
    ''' return, False.
    ''' </summary>
    Private Function DeleteDataTable(ByVal tabla As Tablas) As Boolean
        If Not EstaConectado Then Return False

        Try
            axCZKEM1.EnableDevice(iMachineNumber, False)

            If axCZKEM1.ClearData(iMachineNumber, tabla) Then
                ' By calling this function if its success, the information the memory buffer will be refreshed.
                axCZKEM1.RefreshData(iMachineNumber)

                Return True
            Else
                Dim iErrorCode As Integer = 0
                axCZKEM1.GetLastError(iErrorCode)

                If iErrorCode <> 0 Then
                    Throw New ZKEMKeeperException(String.Format("Error borrando la tabla {1}: {0}", iErrorCode, tabla.ToString()), iErrorCode)
                End If
            End If
        Finally
            axCZKEM1.EnableDevice(iMachineNumber, True)
        End Try
    End Function
    ''' <summary>
    ''' Removes every user record from the device by clearing the UserInformation table.
    ''' </summary>
    Public Function BorrarUsuarios() As Boolean
        Return DeleteDataTable(Tablas.UserInformation)
    End Function
    ''' <summary>
    ''' Writes all personas inside one batch: EnviarUsuarioInterno buffers each user, then
    ''' BatchUpdate sends the buffer and RefreshData runs once. avanceCallback is invoked once per
    ''' person, so three personas give three calls, and it must not be Nothing when personas is
    ''' non-empty.
    ''' </summary>
    Public Function EnviarUsuarios(ByVal personas As Persona(), ByVal avanceCallback As Action) As Boolean
        If Not EstaConectado Then Return False

        Try
            'Enable the device and disable the device is suggested during the operation with the device.
            axCZKEM1.EnableDevice(iMachineNumber, False)
            'It is important to make sure what does the function SetUserInfo set to your machine, if it is not the same but different, it shows that you expect to write the user ID(PIN) as number but actually it is string, and vice versa.
            'If something wrong in writing user, You can solve it by this way: If the function SSR_SetUserInfo can read users correctly, you should use SSR_SetUserInfo and GetUserInfo to write users instead of SetUserInfo and SSR_GetUserInfo. 
            '*************************************************************Write/Edit - User Information*************************************************************
            If axCZKEM1.BeginBatchUpdate(iMachineNumber, 1) Then 'Create or clean the batch processing buffer should be called before using the batch function as BatchUpdate, DeleteEnrollData or SetUserTmpStr.
                For Each persona In personas
                    ' The per-user success callback is empty because the single RefreshData after
                    ' BatchUpdate covers all users. A user rejected with error code 0 is skipped
                    ' and the loop continues, while a nonzero error throws and leaves the
                    ' remaining users unsent.
                    EnviarUsuarioInterno(persona, Sub()
                                                  End Sub)

                    avanceCallback.Invoke()
                Next
            End If
            axCZKEM1.BatchUpdate(iMachineNumber) 'upload all the information in the buffer

            axCZKEM1.RefreshData(iMachineNumber) 'the data in the device should be refreshed

            '***************************************************************************************************
            axCZKEM1.EnableDevice(iMachineNumber, True)
            ' Returns True whenever no exception occurred, regardless of individual users whose
            ' write returned False.
            Return True
        Finally
            'finally, enabled the device before leaving the event.
            axCZKEM1.EnableDevice(iMachineNumber, True)
        End Try
    End Function

    ''' <summary>
    ''' Writes one user outside batch mode; RefreshData runs only if the write succeeded, through
    ''' the callback passed to EnviarUsuarioInterno.
    ''' </summary>
    Public Function EnviarUsuario(ByVal persona As Persona) As Boolean
        If Not EstaConectado Then Return False

        Try
            'Enable the device and disable the device is suggested during the operation with the device.
            axCZKEM1.EnableDevice(iMachineNumber, False)

            Dim resultado As Boolean = EnviarUsuarioInterno(persona, Sub()
                                                                         axCZKEM1.RefreshData(iMachineNumber)
                                                                     End Sub)

            axCZKEM1.EnableDevice(iMachineNumber, True)
            Return resultado
        Finally
            'finally, enabled the device before leaving the event.
            axCZKEM1.EnableDevice(iMachineNumber, True)
        End Try
    End Function

    ''' <summary>
    ''' Shared by the single and batch paths: it writes the user, runs exitosoCallback only on
    ''' success, throws on a nonzero error code, and returns False when the SDK fails with error
    ''' code 0.
    ''' </summary>
    Private Function EnviarUsuarioInterno(ByVal persona As Persona, ByVal exitosoCallback As Action) As Boolean
        ' The card number is set on the COM object first, so it is in place when the user record
        ' is written.
        axCZKEM1.SetStrCardNumber(persona.CardNumber)

        Dim resultadoOK As Boolean

        ' Mode 0 sends the ID as an Integer and other modes send its string form, so 57 becomes
        ' "57".
        If Publicos.HuellasModo = 0 Then
            resultadoOK = axCZKEM1.SetUserInfo(iMachineNumber, persona.IdePesona, persona.NombrePersona, persona.Password, persona.Privilege, persona.Enabled)
        Else
            resultadoOK = axCZKEM1.SSR_SetUserInfo(iMachineNumber, persona.IdePesona.ToString, persona.NombrePersona, persona.Password, persona.Privilege, persona.Enabled)
        End If

        If resultadoOK Then
            exitosoCallback.Invoke()
        Else
            Dim iErrorCode As Integer = 0
            axCZKEM1.GetLastError(iErrorCode)

            If iErrorCode <> 0 Then
                Throw New ZKEMKeeperException(String.Format("Error enviando usuario {1} - {2}: {0}", iErrorCode, persona.IdePesona, persona.NombrePersona), iErrorCode)
            End If
        End If
        Return resultadoOK
    End Function
#End Region

#Region " Huellas "
    ''' <summary>
    ''' Uploads a template string for one finger position. Returns True after refreshing on success,
    ''' and False when not connected or when the SDK fails with error code 0 (the Function's
    ''' default); a nonzero error throws.
    ''' </summary>
    Public Function EnviarFingerprint(ByVal idPersona As Integer, ByVal position As Integer, ByVal template As String) As Boolean
        If Not EstaConectado Then Return False

        Try
            axCZKEM1.EnableDevice(iMachineNumber, False)
            If axCZKEM1.SetUserTmpExStr(iMachineNumber, idPersona.ToString, position, 1, template) Then
                'It is important to make sure what does the function SetUserTmp set to your machine, if it is not the same but different, it shows that you expect to write the finger template(fingerprint) as number but actually it is string, and vice versa.
                axCZKEM1.RefreshData(iMachineNumber)
                Return True
            Else
                Dim iErrorCode As Integer = 0
                axCZKEM1.GetLastError(iErrorCode)

                If iErrorCode <> 0 Then
                    Throw New ZKEMKeeperException(String.Format("Error enviando huella {2} del pin {1}: {0}", iErrorCode, idPersona, position), iErrorCode)
                End If
            End If

            axCZKEM1.EnableDevice(iMachineNumber, True)
        Finally
            ' Runs on every exit path, so a successful upload is refreshed twice and the device is
            ' re-enabled even after an exception.
            axCZKEM1.RefreshData(iMachineNumber)
            axCZKEM1.EnableDevice(iMachineNumber, True)
        End Try
    End Function

    ''' <summary>
    ''' Raised by the COM object when an enrollment started by EnrolarPersona ends; ActionResult 0
    ''' is reported as success and any other value as failure.
    ''' </summary>
    Public Sub axCZKEM1_OnEnrollFingerEx(ByVal EnrollNumber As Integer, _
                                         ByVal FingerIndex As Integer, _
                                         ByVal ActionResult As Integer, _
                                         ByVal TemplateLength As Integer) _
    Handles axCZKEM1.OnEnrollFingerEx
        OnEnrolamientoFinalizado(New EnrolamientoFinalizadoEventArgs With {.EnrolamientoExitoso = (ActionResult = 0),
                                                                           .IdPersona = EnrollNumber,
                                                                           .PosicionDedo = FingerIndex})
        ' Event registration is reset only after subscribers have handled the event, since
        ' RaiseEvent runs them synchronously.
        axCZKEM1.RegEvent(iMachineNumber, 0)
    End Sub

    ''' <summary>
    ''' Starts an asynchronous fingerprint enrollment; the result arrives later through
    ''' OnEnrollFingerEx and the EnrolamientoFinalizado event, not as a return value. Does nothing
    ''' when not connected.
    ''' </summary>
    Public Sub EnrolarPersona(ByVal idPersona As Integer, ByVal position As Integer)
        If Not EstaConectado Then
            Return
        End If

        ' Any operation already running on the device is cancelled before the old template is
        ' deleted and a new enrollment begins.
        axCZKEM1.CancelOperation()

        'If the enroll number has enroll data, it should be delete before enroll procedure. If you want to enhance your fingerprint, delete the old data first is recommend.
        '*************************************************************Delete old data*************************************************************

        If Publicos.HuellasModo = 0 Then
            ' Delete results are ignored, so a position with no template does not stop the
            ' enrollment.
            axCZKEM1.DelUserTmp(iMachineNumber, idPersona, position)
        Else
            axCZKEM1.SSR_DelUserTmp(iMachineNumber, idPersona.ToString, position)
        End If

        ' Event registration is set when enrollment starts and is reset to 0 once the enrollment
        ' outcome arrives, or right away if starting enrollment fails.
        axCZKEM1.RegEvent(iMachineNumber, &H8)

        Dim exito As Boolean

        If Publicos.HuellasModo = 0 Then
            exito = axCZKEM1.StartEnroll(idPersona, position)
        Else
            exito = axCZKEM1.StartEnrollEx(idPersona.ToString(), position, 1)
        End If

        If exito Then
            axCZKEM1.StartIdentify()
        Else
            Dim iErrorCode As Integer = 0
            axCZKEM1.GetLastError(iErrorCode)
            ' Registration is undone before the possible throw; with error code 0 the method
            ' returns without raising anything.
            axCZKEM1.RegEvent(iMachineNumber, 0)

            If iErrorCode <> 0 Then
                Throw New ZKEMKeeperException(String.Format("Falló el Enrolamiento de la persona: {0}", iErrorCode), iErrorCode)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads a template without disabling the device. Nothing is returned both when not connected
    ''' and when the read fails with error code 0; a nonzero error throws.
    ''' </summary>
    Public Function ObtenerHuellaPersona(ByVal idPersona As Integer, ByVal position As Integer) As String
        If Not EstaConectado Then Return Nothing

        Dim template As String = ""
        If axCZKEM1.GetUserTmpExStr(iMachineNumber, idPersona.ToString, position, 1, template, 0) Then
            Return template
        Else
            Dim iErrorCode As Integer = 0
            axCZKEM1.GetLastError(iErrorCode)

            If iErrorCode <> 0 Then
                Throw New ZKEMKeeperException(String.Format("Error obteniendo la huella de la persona: {0}", iErrorCode), iErrorCode)
            End If
        End If
        Return Nothing
    End Function
#End Region

    ''' <summary>
    ''' Overridable, so a subclass can intercept enrollment results before or instead of raising the
    ''' event.
    ''' </summary>
    Protected Overridable Sub OnEnrolamientoFinalizado(ByVal e As EnrolamientoFinalizadoEventArgs)
        RaiseEvent EnrolamientoFinalizado(Me, e)
    End Sub

    ''' <summary>
    ''' Payload of EnrolamientoFinalizado: IdPersona and PosicionDedo echo the SDK's EnrollNumber
    ''' and FingerIndex.
    ''' </summary>
    Public Class EnrolamientoFinalizadoEventArgs
        Inherits EventArgs

        Public Property EnrolamientoExitoso As Boolean
        Public Property IdPersona As Integer
        Public Property PosicionDedo As Integer
    End Class
End Class
End Namespace
