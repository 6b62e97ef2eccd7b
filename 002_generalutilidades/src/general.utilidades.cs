/*
 * Provides three unrelated helpers: mapping a network share to a local device name through the
 * Windows mpr.dll connection API, checking password strength by counting character classes with
 * regular expressions, and fixing a string to an exact width. The unidadRed class keeps its target
 * in two public fields, so localName and remoteName must be set before cmdAdd is called. The
 * password and padding helpers are static and share no state.
 */
using System;
using System.Linq;
using System.Runtime.InteropServices;
using Microsoft.VisualBasic;
using System.Text.RegularExpressions;






namespace general.utilidades
{
    public class unidadRed
    {



        /// <summary>
        /// Passed by reference to native code, so the field order must stay as declared to match
        /// the layout the API reads.
        /// </summary>
        private struct NETRESOURCE
        {
            public int dwScope;
            public int dwType;
            public int dwDisplayType;
            public int dwUsage;
            public string lpLocalName;
            public string lpRemoteName;
            public string lpComment;
            public string lpProvider;
        }

        private const int NO_ERROR = 0;
        private const int CONNECT_UPDATE_PROFILE = 0x00000001;

        private const int RESOURCETYPE_DISK = 0x00000001;
        private const int RESOURCETYPE_PRINT = 0x00000002;
        private const int RESOURCETYPE_ANY = 0x00000000;

        private const int RESOURCE_CONNECTED = 0x00000001;
        private const int RESOURCE_REMEMBERED = 0x00000003;
        private const int RESOURCE_GLOBALNET = 0x00000002;

        private const int RESOURCEDISPLAYTYPE_DOMAIN = 0x00000001;
        private const int RESOURCEDISPLAYTYPE_GENERIC = 0x00000000;
        private const int RESOURCEDISPLAYTYPE_SERVER = 0x00000002;
        private const int RESOURCEDISPLAYTYPE_SHARE = 0x00000003;

        private const int RESOURCEUSAGE_CONNECTABLE = 0x00000001;
        private const int RESOURCEUSAGE_CONTAINER = 0x00000002;
        private const long ERROR_ACCESS_DENIED = 5;
        private const long ERROR_ALREADY_ASSIGNED = 85;
        private const long ERROR_BAD_DEV_TYPE = 66;
        private const long ERROR_BAD_DEVICE = 1200;
        private const long ERROR_BAD_NET_NAME = 67;
        private const long ERROR_BAD_PROFILE = 1206;
        private const long ERROR_BAD_PROVIDER = 1204;
        private const long ERROR_BUSY = 170;
        private const long ERROR_CANCELLED = 1223;
        private const long ERROR_CANNOT_OPEN_PROFILE = 1205;
        private const long ERROR_DEVICE_ALREADY_REMEMBERED = 1202;
        private const long ERROR_EXTENDED_ERROR = 1208;
        private const long ERROR_INVALID_PASSWORD = 86;
        private const long ERROR_NO_NET_OR_BAD_PATH = 1203;



        /// <summary>
        /// Calls the ANSI entry point; the return value is a Win32 error code, where 0 means the
        /// connection was made.
        /// </summary>
        [DllImport("mpr.dll", EntryPoint = "WNetAddConnection2A", CharSet = CharSet.Ansi, SetLastError = true, ExactSpelling = true)]
        private static extern int WNetAddConnection2(ref NETRESOURCE lpNetResource, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpPassword, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpUserName, int dwFlags);

        /// <summary>
        /// Used both as the device to map in cmdAdd and as the name to disconnect in cmdCancel.
        /// </summary>
        public string localName;  //ejemplo "M:"
        public string remoteName;  //ejemplo "\\servidor\recurso$"



        //el cmdadd con la contraseña y usuario que se desee
        public string cmdAdd(string MyPass, string MyUser)
        {
            long lReturn = 0;
            string sLocalName = "";
            NETRESOURCE oNetResource = new NETRESOURCE();

            sLocalName = Microsoft.VisualBasic.FileSystem.CurDir();

            // These values describe a connectable disk share.
            oNetResource.dwScope = RESOURCE_GLOBALNET;
            oNetResource.dwType = RESOURCETYPE_DISK;
            oNetResource.dwDisplayType = RESOURCEDISPLAYTYPE_SHARE;
            oNetResource.dwUsage = RESOURCEUSAGE_CONNECTABLE;
            oNetResource.lpLocalName = localName;
            oNetResource.lpRemoteName = remoteName;
            // CONNECT_UPDATE_PROFILE asks Windows to remember the mapping, so it is restored at
            // later logons.
            lReturn = WNetAddConnection2(ref oNetResource, ref MyPass, ref MyUser, CONNECT_UPDATE_PROFILE);

            if (lReturn == NO_ERROR)// el valor de retorno es: 0.
            {
                sLocalName = localName;
            }
            else
            {
                // The message carries the raw Win32 code; for example, 85 (ERROR_ALREADY_ASSIGNED)
                // comes back when localName is already mapped.
                throw new System.Exception("Error: " + lReturn.ToString());
            }

            return sLocalName;
        }

        [DllImport("mpr.dll", EntryPoint = "WNetCancelConnection2A", CharSet = CharSet.Ansi, SetLastError = true, ExactSpelling = true)]
        private static extern int WNetCancelConnection2([MarshalAs(UnmanagedType.VBByRefStr)] ref string lpName, int dwFlags, int fForce);

        /// <summary>
        /// Disconnects the device named in localName; fForce 0 asks for a disconnect that is not
        /// forced, and the profile flag also drops the remembered mapping.
        /// </summary>
        private void cmdCancel()
        {
            long lReturn = 0;
            string sNamePath = localName;

            lReturn = WNetCancelConnection2(ref sNamePath, CONNECT_UPDATE_PROFILE, 0);

            if (lReturn != NO_ERROR)
                throw new System.Exception("Error: " + lReturn.ToString());
        }

    }


     public class usuarios
    {

        //devuelve true si la cadena tiene al menos: 8 caracteres de longitud, 2 y 2 minusculas y mayúsculas, 2 dígitos, 2 especiales.
        public static bool ValidatePassword(string pwd, int minLength = 8,  int numUpper = 2,  int numLower = 2,  int numNumbers = 2,  int numSpecial = 2 )
        {

            // Each pattern matches one character, so a match count equals the number of such
            // characters; "special" is anything outside ASCII letters and digits, including spaces
            // and accented letters. With the defaults, "AAbb11!!" passes because it has 8
            // characters and 2 of each class.
            Regex upper = new Regex("[A-Z]"), lower = new Regex("[a-z]"),
            number = new Regex("[0-9]"), special = new Regex("[^a-zA-Z0-9]");

            // Check the length.
            if (Strings.Len(pwd) < minLength)
                return false;

            // Check for minimum number occurrences.
            if (upper.Matches(pwd).Count < numUpper)
                return false;
            // The checks return at the first class that falls short, so the order of these tests
            // does not change the result.
            if (lower.Matches(pwd).Count < numLower)
                return false;
            if (number.Matches(pwd).Count < numNumbers)
                return false;
            if (special.Matches(pwd).Count < numSpecial)
                return false;

            // Passed all checks.
            return true;
        }



       public static bool validaPswELMEVIK( string pwd)
        {
            //devuelve true si la cadena tiene al menos 3 letras (mayúsculas o minúsculas) y 2 dígitos

            Regex upper = new Regex("[A-Z]"), lower = new Regex("[a-z]"),
            number = new Regex("[0-9]");
            int cantLetras=0;


            // Only ASCII letters are counted, in either case. For example, "aBc12" passes (3
            // letters, 2 digits), while "ab12" fails because it has only 2 letters.
            cantLetras = upper.Matches(pwd).Count;
            // Letters of both cases are summed into one count, so case balance does not matter
            // here.
            cantLetras = cantLetras + lower.Matches(pwd).Count;
            int cantNums=number.Matches(pwd).Count;

            // The non-short-circuit & evaluates both comparisons, which gives the same result as
            // && for these plain integer tests.
            if (cantLetras >= 3 & cantNums >= 2) // cumple
                return true;
            else
                return false;
        }

        


        
    }



    public class cadena
    {
        // El texto rellenado con espacios, o cortado, hasta exactamente n caracteres (para alinear columnas).
        public static string rpad(string texto, int n)
        {
            // Padding first guarantees the length is at least n, so Substring cannot run past the
            // end. For example, rpad("abc", 5) gives "abc  " and rpad("abcdef", 3) gives "abc". A
            // null text or a negative n throws.
            return texto.PadRight(n).Substring(0, n);
        }
    }

}
