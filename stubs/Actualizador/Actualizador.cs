// Stand-in for Actualizador.exe, the outside updater program that the programs' start runs from their folder through
// Brivitia.Ayudantes.Actualizador.Common.CheckVersion:
//     Actualizador.exe <application> <module> MODULE <module path> <service url>
// It reads the module's version (Common.GetAssemblyName) and asks the update service, through WSUpdater's client
// (WSUpdater.Actualizador.GetUpdateInfo), whether a newer version is published. When none is, it answers "false" on
// standard output and the start goes on. When one is, it fetches that version's files from the service into the
// module's folder and answers the new version's number, which stops the start. A failure is written to standard
// error and leaves the answer empty, which stops the start too.
using System;
using System.Data;
using System.IO;
using System.Linq;
using System.Net;
using System.Reflection;
using System.Runtime.CompilerServices;

namespace ActualizadorStandIn
{
    public static class Programa
    {
        public static int Main(string[] args)
        {
            // CheckVersion names this program as <folder>\Actualizador.exe: under Mono the backslash is no separator, so
            // the libraries beside it are looked for in the folder above; they are loaded from its own folder instead.
            string carpetaPropia = Path.GetDirectoryName(Assembly.GetEntryAssembly().Location.Replace('\\', '/'));
            AppDomain.CurrentDomain.AssemblyResolve += (s, e) =>
            {
                string dll = Path.Combine(carpetaPropia, new AssemblyName(e.Name).Name + ".dll");
                return File.Exists(dll) ? Assembly.LoadFrom(dll) : null;
            };
            return Actualizar(args);
        }

        [MethodImpl(MethodImplOptions.NoInlining)]
        private static int Actualizar(string[] args)
        {
            int marca = Array.IndexOf(args, "MODULE");
            if (marca < 2 || args.Length < marca + 3)
            {
                Console.Error.WriteLine("uso: Actualizador.exe <aplicacion> <modulo> MODULE <ruta del modulo> <url del servicio>");
                return 2;
            }
            // CheckVersion joins the values with spaces: the module path runs up to the address, the last value.
            string aplicacion = args[0];
            string modulo = string.Join(" ", args, 1, marca - 1);
            string rutaModulo = string.Join(" ", args, marca + 1, args.Length - marca - 2);
            string url = args[args.Length - 1];
            try
            {
                Version actual = Brivitia.Ayudantes.Actualizador.Common.GetAssemblyName(rutaModulo).Version;
                var servicio = new WSUpdater.Actualizador { Url = url };
                WSUpdater.UpdateInfo info = servicio.GetUpdateInfo(aplicacion, modulo, actual.Major, actual.Minor, actual.Build);
                if (!info.IsAvailable)
                {
                    Console.WriteLine("false");
                    return 0;
                }
                string carpeta = Path.GetDirectoryName(Path.GetFullPath(rutaModulo));
                using (var web = new WebClient())
                {
                    foreach (DataRow fila in info.dsUpgrades.Tables["Archivos"].Rows)
                    {
                        string nombre = (string)fila["Nombre"];
                        string destino = Path.Combine(carpeta, nombre);
                        Directory.CreateDirectory(Path.GetDirectoryName(destino));
                        // Written beside and then put in place: the running program keeps the file it has open.
                        web.DownloadFile(info.Url + string.Join("/", nombre.Split('/').Select(Uri.EscapeDataString)), destino + ".nuevo");
                        File.Delete(destino);
                        File.Move(destino + ".nuevo", destino);
                    }
                }
                Console.WriteLine(info.NewVersion);
                return 0;
            }
            catch (Exception ex)
            {
                Console.Error.WriteLine(ex.Message);
                return 1;
            }
        }
    }
}
