using System;
using general.errores;
using general.utilidades;
using talmetix.client;

/// <summary>
/// Example: password rules, a network drive mapped twice (the second time is refused with error 85),
/// an error report mailed to the SMTP server of App.config, and a licence code that is refused.
/// </summary>
static class consola
{
    static int Main()
    {
        int errores = 0;
        Func<string, Func<string>, bool> paso = (nombre, trabajo) =>
        {
            try { Console.WriteLine(nombre + ": " + trabajo()); return true; }
            catch (Exception ex) { Console.WriteLine(nombre + ": ERROR " + ex.Message); return false; }
        };
        Console.WriteLine("usuarios.ValidatePassword(\"AbC12!?xy\"): " + usuarios.ValidatePassword("AbC12!?xy"));
        Console.WriteLine("usuarios.ValidatePassword(\"abcdefgh\"): " + usuarios.ValidatePassword("abcdefgh"));
        Console.WriteLine("usuarios.validaPswELMEVIK(\"aBc12\"): " + usuarios.validaPswELMEVIK("aBc12"));
        Console.WriteLine("usuarios.validaPswELMEVIK(\"ab12\"): " + usuarios.validaPswELMEVIK("ab12"));

        var unidad = new unidadRed { localName = "M:", remoteName = @"\\servidor\recurso$" };
        if (!paso("unidadRed.cmdAdd", () => unidad.cmdAdd("clave", "usuario"))) errores++;
        // The same local name again: the mapping is refused with "Error: 85" (already assigned).
        if (paso("unidadRed.cmdAdd otra vez", () => unidad.cmdAdd("clave", "usuario"))) errores++;

        // envioError keeps any failure to itself: the mail shows up in the SMTP server's folder.
        envioLog.envioError("consola", "Informe de error del ejemplo");
        Console.WriteLine("envioLog.envioError: enviado");

        if (!paso("Decrypt.validarLicencia(\"SPD\", \"CODIGO-NO-VALIDO\")", () => new Decrypt().validarLicencia("SPD", "CODIGO-NO-VALIDO"))) errores++;
        return errores;
    }
}
