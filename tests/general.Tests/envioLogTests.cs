using System;
using general.errores;
using Xunit;

namespace general.Tests
{
    public class envioLogTests
    {
        public envioLogTests() { Correo.Arrancar(); }

        [Fact]
        public void envioErrorEnviaElTextoConElAsuntoDelProducto()
        {
            var marca = Guid.NewGuid().ToString();
            envioLog.envioError("proc", marca);
            var correo = Correo.Buscar(marca);
            // Under xunit there is no entry assembly: My.Application.Info describes general.errores itself.
            Assert.Contains("Subject: [ERROR] general.errores\r\n", correo);
            Assert.Contains("To: soporte@correo.example\r\n", correo);
            Assert.EndsWith("\r\n\r\n" + marca, correo);
        }

        [Fact]
        public void envioExSinCapturaEnviaProcedimientoSoloSiSeDaCadenaDeMensajesYPila()
        {
            var marca = Guid.NewGuid().ToString();
            Exception ex;
            try { throw new InvalidOperationException(marca, new Exception("B")); } catch (Exception e) { ex = e; }
            envioLog.envioEx(ex, "miProc", false);
            var correo = Correo.Buscar(marca);
            Assert.Contains("Proced. [miProc]\r\n", correo);
            Assert.Contains("Texto   [{" + marca + "} -- {B} -- ]\r\n", correo);
            Assert.Contains("Stack   [" + ex.StackTrace + "]\r\n", correo);
            var otra = Guid.NewGuid().ToString();
            envioLog.envioEx(new Exception(otra), "", false);
            Assert.DoesNotContain("Proced.", Correo.Buscar(otra));
        }

        [Fact]
        public void generalExceptionNoSeEnvia()
        {
            var marca = Guid.NewGuid().ToString();
            envioLog.envioEx(new generalException(marca), "proc", false);
            Assert.Null(Correo.Buscar(marca));
        }
    }
}
