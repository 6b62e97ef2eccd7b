using System;
using System.Text;
using talmetix.client;
using UTILITIES;
using Xunit;

namespace general.Tests
{
    public class licenciaTests
    {
        private static string codigo(string texto) => Convert.ToBase64String(Encoding.ASCII.GetBytes(texto));

        [Fact]
        public void validarLicenciaRechazaOtraAplicacionOtroSerialYTextoSinCodigo()
        {
            string serial = new HardDisk().SerialHD().Trim();
            var dec = new Decrypt();
            Assert.Equal("-0", dec.validarLicencia("SPD", codigo("XYZ" + serial + "1")));
            Assert.Equal("-0", dec.validarLicencia("SPD", codigo("SPD" + serial + "7" + "1")));
            Assert.Equal("-0", dec.validarLicencia("SPD", "esto no es un código"));
        }
    }
}
