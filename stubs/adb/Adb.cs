// Stand-in for the Android Debug Bridge command line (adb) and the handheld it reaches, for Sync. The device is
// a folder of this machine, named by the environment variable ADB_DEVICE_STORAGE (default: "device" beside this
// program), which is its external storage /sdcard; while the folder exists the device is connected. It does what
// Sync asks of adb: shell getprop/echo/ls/rm, push, pull and kill-server. Shell output ends its lines with CR CR LF,
// as adb's shell gave them on Windows, which is what Sync reads. In place of the handheld's app: a pushed sinc.txt
// takes in the received *.csv files (kept in /sdcard/simovil) and a pushed exportar.txt asks for an export; each is
// answered with a generated file android_<kind>_<time>.txt that lists, per file taken in, its name and record count;
// a pushed borrar.txt clears what was taken in.
using System;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;

static class Adb
{
    const string Storage = "/sdcard";
    const string Folder = "sinergia";
    const string AppData = "simovil";

    static string Root => Environment.GetEnvironmentVariable("ADB_DEVICE_STORAGE")
        ?? Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "device");

    static int Main(string[] args)
    {
        try
        {
            return Run(args);
        }
        catch (Exception e)
        {
            return Fail("adb: error: " + e.Message);
        }
    }

    static int Run(string[] args)
    {
        if (args.Length == 0) return Fail("Android Debug Bridge stand-in: adb shell|push|pull|kill-server ...");
        if (args[0] == "kill-server") return 0;
        if (!Directory.Exists(Root)) return Fail("error: no devices/emulators found");
        switch (args[0])
        {
            case "shell": return Shell(string.Join(" ", args.Skip(1)).Split(new[] { ' ', '\t' }, StringSplitOptions.RemoveEmptyEntries));
            case "push": return args.Length == 3 ? Push(Local(args[1]), args[2]) : Fail("adb: usage: adb push LOCAL REMOTE");
            case "pull": return args.Length == 3 ? Pull(args[1], Local(args[2])) : Fail("adb: usage: adb pull REMOTE LOCAL");
            default: return Fail("adb: unknown command " + args[0]);
        }
    }

    static int Shell(string[] cmd)
    {
        if (cmd.Length == 0) return Fail("adb: no interactive shell here");
        var rest = cmd.Skip(1).ToArray();
        switch (cmd[0])
        {
            case "getprop":
                Line(rest.Length == 0 ? "" : rest[0] == "ro.product.brand" ? "Android" : rest[0] == "ro.product.model" ? "Stand-in" : rest[0] == "ro.product.device" ? "standin" : "");
                return 0;
            case "echo":
                Line(string.Join(" ", rest).Replace("$EXTERNAL_STORAGE", Storage));
                return 0;
            case "ls":
            case "rm":
                int rc = 0;
                foreach (string pattern in rest)
                {
                    var files = Match(pattern);
                    if (files.Length == 0) rc = Fail(cmd[0] + ": " + pattern + ": No such file or directory");
                    foreach (string f in files)
                        if (cmd[0] == "ls") Line(Device(f)); else File.Delete(f);
                }
                return rc;
            default:
                return Fail("/system/bin/sh: " + cmd[0] + ": not found");
        }
    }

    static int Push(string local, string remote)
    {
        if (!File.Exists(local)) return Fail("adb: error: cannot stat '" + local + "': No such file or directory");
        string target = OnDevice(remote);
        if (remote.EndsWith("/") || Directory.Exists(target)) target = Path.Combine(target, Path.GetFileName(local));
        Directory.CreateDirectory(Path.GetDirectoryName(target));
        File.Copy(local, target, true);
        Console.WriteLine(local + ": 1 file pushed.");
        App(Path.GetDirectoryName(target), Path.GetFileName(target));
        return 0;
    }

    static int Pull(string remote, string local)
    {
        string source = OnDevice(remote);
        if (!File.Exists(source)) return Fail("adb: error: remote object '" + remote + "' does not exist");
        if (Directory.Exists(local)) local = Path.Combine(local, Path.GetFileName(source));
        File.Copy(source, local, true);
        Console.WriteLine(remote + ": 1 file pulled.");
        return 0;
    }

    /// <summary>What the handheld's app does with a request file pushed into its folder.</summary>
    static void App(string folder, string name)
    {
        if (Path.GetFileName(folder) != Folder) return;
        string data = Path.Combine(Root, AppData);
        switch (name)
        {
            case "sinc.txt":
                Directory.CreateDirectory(data);
                foreach (string csv in Directory.GetFiles(folder, "*.csv")) File.Copy(csv, Path.Combine(data, Path.GetFileName(csv)), true);
                Answer(folder, "sinc", data);
                break;
            case "exportar.txt":
                Answer(folder, "ventas", data);
                break;
            case "borrar.txt":
                if (Directory.Exists(data)) Directory.Delete(data, true);
                break;
        }
    }

    static void Answer(string folder, string kind, string data)
    {
        var lines = (Directory.Exists(data) ? Directory.GetFiles(data, "*.csv") : new string[0]).OrderBy(f => f)
            .Select(f => Path.GetFileName(f) + ";" + File.ReadLines(f).Skip(1).Count(l => l.Trim().Length > 0));
        File.WriteAllLines(Path.Combine(folder, "android_" + kind + "_" + DateTime.Now.ToString("yyyyMMddHHmmss") + ".txt"), lines);
    }

    /// <summary>The files of this machine that a device path names; * and ? match within the last segment.</summary>
    static string[] Match(string pattern)
    {
        string path = OnDevice(pattern);
        string dir = Path.GetDirectoryName(path), name = Path.GetFileName(path);
        if (!Directory.Exists(dir)) return new string[0];
        var re = new Regex("^" + Regex.Escape(name).Replace("\\*", ".*").Replace("\\?", ".") + "$");
        return Directory.GetFiles(dir).Where(f => re.IsMatch(Path.GetFileName(f))).OrderBy(f => f, StringComparer.Ordinal).ToArray();
    }

    static string OnDevice(string devicePath)
    {
        string rest = devicePath.StartsWith(Storage) ? devicePath.Substring(Storage.Length) : devicePath;
        return Path.Combine(Root, rest.TrimStart('/').Replace('/', Path.DirectorySeparatorChar));
    }

    static string Device(string file) => Storage + "/" + file.Substring(Root.TrimEnd(Path.DirectorySeparatorChar).Length + 1).Replace(Path.DirectorySeparatorChar, '/');

    /// <summary>A path of this machine as the caller wrote it, with Windows separators on a Unix machine.</summary>
    static string Local(string path) => Path.DirectorySeparatorChar == '/' ? path.Replace('\\', '/') : path;

    static void Line(string text) => Console.Out.Write(text + "\r\r\n");

    static int Fail(string message)
    {
        Console.Error.WriteLine(message);
        return 1;
    }
}
