/*
 * Validates a license code against this machine's disk serial. The code is Base64-decoded as ASCII
 * and split into an app code, a serial and a one-character level. The level is returned only when
 * both the app code and the trimmed serial match the caller's app and the disk serial. Undecodable
 * or too-short codes fall back to placeholder fields, which are compared like any other.
 */
using System;
using System.Text;
using UTILITIES;

namespace talmetix.client
{
    public class Licencia
    {

        public string app;
        public string serial;
        public string nivel;

    }

    public class Decrypt
    {
        private Licencia desencriptar(string codigoEncriptado)
        {
            Licencia licencia = new Licencia();
            try
            {                
                byte[] b = Convert.FromBase64String(codigoEncriptado);
                string s = Encoding.ASCII.GetString(b);
                licencia.app = s.Substring(0, 3);
                // Example: "ABC12345" gives app "ABC", serial "1234" (start 3, length 8-4) and
                // level "5".
                licencia.serial = s.Substring(3, s.Length - 4);
                licencia.nivel = s.Substring(s.Length - 1, 1);
            }
            catch (Exception ex)
            {                
                // Text under four characters makes Substring throw and lands here, as does invalid
                // Base64.
                licencia.app = "000";
                licencia.serial = "0";
                licencia.nivel = "0";
            }
            return licencia;
        }
        public string validarLicencia(string app, string codigoLicencia)
        {
            Licencia licenciaEncontrada = new Licencia();
            string serialDisco;
            licenciaEncontrada = desencriptar(codigoLicencia);
            HardDisk hd = new HardDisk();
            serialDisco = hd.SerialHD().Trim();
            //Si los codigo coinciden retornamo el nivel de la licencia
            if (licenciaEncontrada.app.Equals(app) & licenciaEncontrada.serial.Trim().Equals(serialDisco))
            {
                return licenciaEncontrada.nivel; //Licencia correcta

            }
            return "-0"; // Licencia invalida
        }

    }


}
