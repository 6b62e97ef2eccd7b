using System;
using System.Configuration;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net.Sockets;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading;

namespace general.Tests
{
    /// <summary>
    /// Mail received by the tests' SMTP stand-in (stubs/smtp/servidor.py on 127.0.0.1, on the port of its
    /// own that app.config gives, so that another stand-in, such as start.sh's on 2525, does not take it).
    /// </summary>
    public static class Correo
    {
        public static readonly string Carpeta = Path.Combine(Path.GetTempPath(), "miladex-correo");
        static readonly int Puerto;

        static Correo()
        {
            // Mono's My.Settings read the entry assembly's .config only, and xunit's test domain has no
            // entry assembly: the values this project's app.config gives are copied in.
            var ajustes = (ApplicationSettingsBase)typeof(Dalravik.Comunicaciones.SendMailGmail).Assembly
                .GetType("Dalravik.Comunicaciones.My.MySettings").GetProperty("Default").GetValue(null);
            foreach (SettingElement s in ((ClientSettingsSection)ConfigurationManager.GetSection("applicationSettings/Dalravik.Comunicaciones.My.MySettings")).Settings)
                ajustes[s.Name] = Convert.ChangeType(s.Value.ValueXml.InnerText, ajustes.Properties[s.Name].PropertyType);
            Puerto = (int)ajustes["puertoSmtp"];
        }

        static bool Escucha()
        {
            try { new TcpClient("127.0.0.1", Puerto).Close(); return true; }
            catch (SocketException) { return false; }
        }

        /// <summary>Starts the stand-in unless one listens; it ends itself after 60 s without connections.</summary>
        public static void Arrancar()
        {
            if (Escucha()) return;
            var dir = AppDomain.CurrentDomain.BaseDirectory;
            while (!File.Exists(Path.Combine(dir, "stubs/smtp/servidor.py"))) dir = Path.GetDirectoryName(dir);
            Directory.CreateDirectory(Carpeta);
            Process.Start(new ProcessStartInfo("/bin/sh", $"-c 'exec /usr/bin/python3 \"{dir}/stubs/smtp/servidor.py\" \"{Carpeta}\" {Puerto} 60 </dev/null >>\"{Carpeta}/servidor.log\" 2>&1'") { UseShellExecute = false });
            for (int i = 0; i < 50 && !Escucha(); i++) Thread.Sleep(200);
        }

        /// <summary>The received message holding marca, its base64 parts decoded; null if none.</summary>
        public static string Buscar(string marca) =>
            Directory.GetFiles(Carpeta, "*.eml")
                .Select(f => Regex.Replace(File.ReadAllText(f), @"(?i)(transfer-encoding: base64\r\n(?:.+\r\n)*\r\n)([A-Za-z0-9+/=\r\n]+)",
                    m => m.Groups[1].Value + Encoding.UTF8.GetString(Convert.FromBase64String(m.Groups[2].Value))))
                .SingleOrDefault(t => t.Contains(marca));
    }
}
