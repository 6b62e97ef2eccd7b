using System;
using general.utilidades;
using Xunit;

namespace general.Tests
{
    public class utilidadesTests
    {
        [Fact]
        public void rpadRellenaOCortaAExactamenteN()
        {
            Assert.Equal("ab   ", cadena.rpad("ab", 5));
            Assert.Equal("abcde", cadena.rpad("abcdefgh", 5));
        }

        [Fact]
        public void ValidatePasswordPideLongitudYDosDeCadaClase()
        {
            Assert.True(usuarios.ValidatePassword("ABcd12!?"));
            Assert.False(usuarios.ValidatePassword("ABcd12!"));      // corta
            Assert.False(usuarios.ValidatePassword("Abcd12!?x"));    // una sola mayúscula
            Assert.False(usuarios.ValidatePassword("ABcd1x!?"));     // un solo dígito
            Assert.False(usuarios.ValidatePassword("ABcd12!xy"));    // un solo especial
            Assert.True(usuarios.ValidatePassword("ABcd12ñ á"));     // ñ, espacio y á cuentan como especiales
        }

        [Fact]
        public void validaPswELMEVIKPideTresLetrasYDosDigitos()
        {
            Assert.True(usuarios.validaPswELMEVIK("aBc12"));
            Assert.False(usuarios.validaPswELMEVIK("ab12"));
            Assert.False(usuarios.validaPswELMEVIK("abc1"));
        }

        [Fact]
        public void cmdAddMapeaUnaUnidadYRechazaMapearlaOtraVez()
        {
            var unidad = new unidadRed { localName = "Q:", remoteName = @"\\servidor\recurso$" };
            Assert.Equal("Q:", unidad.cmdAdd("clave", "usuario"));
            Assert.Equal("Error: 85", Assert.Throws<Exception>(() => unidad.cmdAdd("clave", "usuario")).Message);
        }
    }
}
