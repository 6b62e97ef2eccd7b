using talmetix.client;
using Xunit;

namespace general.Tests
{
    public class licenciaTests
    {
        [Fact]
        public void validarLicenciaRechazaTextoSinCodigoYCodigoVacio()
        {
            var dec = new Decrypt();
            Assert.Equal("-0", dec.validarLicencia("SPD", "esto no es un código"));
            Assert.Equal("-0", dec.validarLicencia("SPD", ""));
        }
    }
}
