// Stand-in for the ZKTeco attendance/fingerprint terminal's COM class (zkemkeeper.CZKEMClass), which is a device
// driver that can't be had here. It keeps, per terminal address (ip:port), the users, their fingerprint templates and
// the attendance log in memory, so that sending people, enrolling a finger, reading and clearing the log run. A
// finger placed on the terminal is CZKEMClass.Fichar (the stand-in's own call, for tests and tries); an enrolment
// completes at once with a template made from the user and finger, as there is no finger to read, and is reported
// through the caller's message loop after the enrolment call has returned.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Threading;

namespace zkemkeeper
{
    public delegate void _IZKEMEvents_OnEnrollFingerExEventHandler(int EnrollNumber, int FingerIndex, int ActionResult, int TemplateLength);

    public class CZKEMClass
    {
        /// <summary>One punch of the attendance log.</summary>
        public class Marca
        {
            public string Usuario;
            public int ModoVerificacion;
            public int Entrada;
            public DateTime Fecha;
        }

        /// <summary>What a terminal holds.</summary>
        public class Terminal
        {
            public readonly Dictionary<string, string> Usuarios = new Dictionary<string, string>();
            public readonly Dictionary<string, string> Tarjetas = new Dictionary<string, string>();
            public readonly Dictionary<Tuple<string, int>, string> Huellas = new Dictionary<Tuple<string, int>, string>();
            public readonly List<Marca> Registro = new List<Marca>();
        }

        private static readonly Dictionary<string, Terminal> terminales = new Dictionary<string, Terminal>();
        private Terminal actual;
        private List<Marca> leidas;
        private int posicion;
        private int ultimoError;
        private int eventos;
        private string tarjeta = "";

        public event _IZKEMEvents_OnEnrollFingerExEventHandler OnEnrollFingerEx;

        /// <summary>The terminal at that address (created empty the first time).</summary>
        public static Terminal GetTerminal(string ip, int port)
        {
            lock (terminales)
            {
                Terminal t;
                if (!terminales.TryGetValue(ip + ":" + port, out t))
                {
                    t = new Terminal();
                    terminales[ip + ":" + port] = t;
                }
                return t;
            }
        }

        /// <summary>A finger of the user placed on the terminal at that address: a punch in its log.</summary>
        public static void Fichar(string ip, int port, string usuario, int modoVerificacion, int entrada, DateTime fecha)
        {
            Terminal t = GetTerminal(ip, port);
            lock (t) t.Registro.Add(new Marca { Usuario = usuario, ModoVerificacion = modoVerificacion, Entrada = entrada, Fecha = fecha });
        }

        private bool Resultado(bool ok, int error)
        {
            ultimoError = ok ? 0 : error;
            return ok;
        }

        private bool Conectado()
        {
            return Resultado(actual != null, -1);
        }

        public bool SetCommPassword(int commKey) { return true; }

        public bool Connect_Net(string IPAdd, int Portl)
        {
            actual = GetTerminal(IPAdd, Portl);
            return Resultado(true, 0);
        }

        public void Disconnect() { actual = null; }

        public bool GetLastError(ref int dwErrorCode)
        {
            dwErrorCode = ultimoError;
            return true;
        }

        public bool EnableDevice(int dwMachineNumber, bool bFlag) { return Conectado(); }
        public bool RefreshData(int dwMachineNumber) { return Conectado(); }
        public bool RegEvent(int dwMachineNumber, int EventMask) { eventos = EventMask; return Conectado(); }
        public bool BeginBatchUpdate(int dwMachineNumber, int UpdateFlag) { return Conectado(); }
        public bool BatchUpdate(int dwMachineNumber) { return Conectado(); }
        public bool CancelOperation() { return Conectado(); }
        public bool StartIdentify() { return Conectado(); }

        public bool ReadNewGLogData(int dwMachineNumber) { return ReadGeneralLogData(dwMachineNumber); }

        /// <summary>Copies the log for the Get...LogData calls that follow.</summary>
        public bool ReadGeneralLogData(int dwMachineNumber)
        {
            if (!Conectado()) return false;
            lock (actual) leidas = actual.Registro.ToList();
            posicion = 0;
            return true;
        }

        private Marca Siguiente()
        {
            if (leidas == null || posicion >= leidas.Count) return null;
            return leidas[posicion++];
        }

        public bool GetGeneralLogDataStr(int dwMachineNumber, ref int dwEnrollNumber, ref int dwVerifyMode, ref int dwInOutMode, ref string TimeStr)
        {
            Marca m = Siguiente();
            if (m == null) return false;
            dwEnrollNumber = int.Parse(m.Usuario);
            dwVerifyMode = m.ModoVerificacion;
            dwInOutMode = m.Entrada;
            TimeStr = m.Fecha.ToString("yyyy-MM-dd HH:mm:ss");
            return true;
        }

        public bool SSR_GetGeneralLogData(int dwMachineNumber, ref string dwEnrollNumber, ref int dwVerifyMode, ref int dwInOutMode, ref int dwYear,
                                          ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond, ref int dwWorkCode)
        {
            Marca m = Siguiente();
            if (m == null) return false;
            dwEnrollNumber = m.Usuario;
            dwVerifyMode = m.ModoVerificacion;
            dwInOutMode = m.Entrada;
            dwYear = m.Fecha.Year; dwMonth = m.Fecha.Month; dwDay = m.Fecha.Day;
            dwHour = m.Fecha.Hour; dwMinute = m.Fecha.Minute; dwSecond = m.Fecha.Second;
            dwWorkCode = 0;
            return true;
        }

        /// <summary>Removes the punches read by the last ReadGeneralLogData (later punches stay).</summary>
        public bool ClearGLog(int dwMachineNumber)
        {
            if (!Conectado()) return false;
            lock (actual)
            {
                if (leidas != null) foreach (Marca m in leidas) actual.Registro.Remove(m);
            }
            return true;
        }

        /// <summary>Table 1 is the attendance log, 2 the templates, 5 the users (with their templates).</summary>
        public bool ClearData(int dwMachineNumber, int DataFlag)
        {
            if (!Conectado()) return false;
            lock (actual)
            {
                if (DataFlag == 1) actual.Registro.Clear();
                if (DataFlag == 2 || DataFlag == 5) actual.Huellas.Clear();
                if (DataFlag == 5) { actual.Usuarios.Clear(); actual.Tarjetas.Clear(); }
            }
            return true;
        }

        public bool SetStrCardNumber(string ACardNumber)
        {
            tarjeta = ACardNumber ?? "";
            return true;
        }

        public bool SetUserInfo(int dwMachineNumber, int dwEnrollNumber, string Name, string Password, int Privilege, bool Enabled)
        {
            return SSR_SetUserInfo(dwMachineNumber, dwEnrollNumber.ToString(), Name, Password, Privilege, Enabled);
        }

        public bool SSR_SetUserInfo(int dwMachineNumber, string dwEnrollNumber, string Name, string Password, int Privilege, bool Enabled)
        {
            if (!Conectado()) return false;
            lock (actual)
            {
                actual.Usuarios[dwEnrollNumber] = Name;
                actual.Tarjetas[dwEnrollNumber] = tarjeta;
            }
            return true;
        }

        public bool SetUserTmpExStr(int dwMachineNumber, string dwEnrollNumber, int dwFingerIndex, int Flag, string TmpData)
        {
            if (!Conectado()) return false;
            lock (actual)
            {
                if (!actual.Usuarios.ContainsKey(dwEnrollNumber)) return Resultado(false, -1);
                actual.Huellas[Tuple.Create(dwEnrollNumber, dwFingerIndex)] = TmpData;
            }
            return true;
        }

        public bool GetUserTmpExStr(int dwMachineNumber, string dwEnrollNumber, int dwFingerIndex, ref int Flag, ref string TmpData, ref int TmpLength)
        {
            if (!Conectado()) return false;
            string t;
            lock (actual)
            {
                if (!actual.Huellas.TryGetValue(Tuple.Create(dwEnrollNumber, dwFingerIndex), out t)) return Resultado(false, -4999);
            }
            TmpData = t;
            TmpLength = t.Length;
            Flag = 1;
            return true;
        }

        public bool DelUserTmp(int dwMachineNumber, int dwEnrollNumber, int dwFingerIndex)
        {
            return SSR_DelUserTmp(dwMachineNumber, dwEnrollNumber.ToString(), dwFingerIndex);
        }

        public bool SSR_DelUserTmp(int dwMachineNumber, string dwEnrollNumber, int dwFingerIndex)
        {
            if (!Conectado()) return false;
            lock (actual) actual.Huellas.Remove(Tuple.Create(dwEnrollNumber, dwFingerIndex));
            return true;
        }

        public bool StartEnroll(int UserID, int FingerID)
        {
            return StartEnrollEx(UserID.ToString(), FingerID, 1);
        }

        /// <summary>
        /// Enrols the finger of the user at once: the template is stored and, when the enrol event is registered
        /// (mask 8), OnEnrollFingerEx reports it after this call has returned, as the terminal does once the finger
        /// has been read: through the caller's message loop, where the terminal's events arrive.
        /// </summary>
        public bool StartEnrollEx(string UserID, int FingerID, int Flag)
        {
            if (!Conectado()) return false;
            string plantilla = Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(UserID + "/" + FingerID));
            lock (actual)
            {
                if (!actual.Usuarios.ContainsKey(UserID)) actual.Usuarios[UserID] = "";
                actual.Huellas[Tuple.Create(UserID, FingerID)] = plantilla;
            }
            if ((eventos & 8) != 0)
            {
                int id;
                int.TryParse(UserID, out id);
                (SynchronizationContext.Current ?? new SynchronizationContext()).Post(_ => OnEnrollFingerEx?.Invoke(id, FingerID, 0, plantilla.Length), null);
            }
            return true;
        }
    }
}
