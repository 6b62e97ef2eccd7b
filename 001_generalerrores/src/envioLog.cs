using System;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
namespace general.errores;

public class envioLog
{
    /// <summary>
    /// eProcedimiento is not used; only eTexto becomes the mail body.
    /// </summary>
    public static void envioError(string eProcedimiento, string eTexto)
    {
        try
        {
            Dalravik.Comunicaciones.SendMailGmail sendMailGmail = new Dalravik.Comunicaciones.SendMailGmail();
            sendMailGmail.Body = eTexto;
            sendMailGmail.DestinatarioAdd("soporte@correo.example");
            sendMailGmail.Subject = "[ERROR] " + My.MyProject.Application.Info.ProductName;
            sendMailGmail.Envio();
        }
        catch (Exception)
        {
            // Any failure while building or sending the report is swallowed so that reporting an
            // error never raises a new one.
        }
    }

    public static void envioEx(Exception inEx, string eProcedimiento = "", bool capturaPantalla = true)
    {
        try
        {
            // Exceptions of this type are deliberately never mailed.
            if (inEx is generalException)
            {
                return;
            }
            string texto = "Error : " + DateTime.Now.ToString() + "\r\n";
            texto = texto + "Apli.   [" + My.MyProject.Application.Info.ProductName + "]\r\n";
            // The procedure line appears only when a non-empty name is passed.
            if (!string.IsNullOrEmpty(eProcedimiento))
            {
                texto = texto + "Proced. [" + eProcedimiento + "]\r\n";
            }
            texto = texto + "Texto   [" + textoError(inEx) + "]\r\n";
            texto = texto + "sistema [" + My.MyProject.Computer.Info.OSFullName + "," + My.MyProject.Computer.Info.OSPlatform + "," + My.MyProject.Computer.Info.OSVersion + "]\r\n";
            texto = texto + "memoria [" + My.MyProject.Computer.Info.AvailablePhysicalMemory.ToString() + "," + My.MyProject.Computer.Info.AvailableVirtualMemory.ToString() + "]\r\n";
            texto = texto + "usuario [" + My.MyProject.Computer.Name + "," + My.MyProject.User.Name + "," + My.MyProject.User.CurrentPrincipal.Identity.Name + "]\r\n";
            texto = texto + "version [" + My.MyProject.Application.Info.Version.ToString() + "]\r\n";
            texto = texto + "Stack   [" + inEx.StackTrace + "]\r\n";
            texto += "v 0.2";
            // The capture is always written to the same temp file, so each report overwrites the
            // previous one.
            string ficheroCaptura = Path.GetTempPath() + "logCapture.bmp";
            Dalravik.Comunicaciones.SendMailGmail sendMailGmail = new Dalravik.Comunicaciones.SendMailGmail();
            sendMailGmail.Body = texto;
            sendMailGmail.DestinatarioAdd("soporte@correo.example");
            sendMailGmail.Subject = "[ERROR] " + My.MyProject.Application.Info.ProductName;
            if (capturaPantalla)
            {
                GetScreenCapture().Save(ficheroCaptura);
                sendMailGmail.AttachAdd(ficheroCaptura);
            }
            sendMailGmail.Envio();
        }
        catch (Exception)
        {
        }
    }

    public static Image GetScreenCapture()
    {
        // Simulates the Print Screen key and waits for it to be handled, so the clipboard holds
        // the screen image before it is read; the previous clipboard contents are replaced.
        SendKeys.SendWait("{PRTSC 2}");
        IDataObject dataObject = Clipboard.GetDataObject();
        // Returns null if the clipboard holds no bitmap, in which case the caller's Save throws
        // and no mail is sent.
        return (Image)dataObject.GetData(DataFormats.Bitmap);
    }

    private static string textoError(Exception ex)
    {
        // Each message is wrapped in braces and followed by " -- ", recursing through inner
        // exceptions; for an outer "A" with inner "B" the result is "{A} -- {B} -- ".
        string texto = "{" + ex.Message + "} -- ";
        if (ex.InnerException != null)
        {
            texto += textoError(ex.InnerException);
        }
        return texto;
    }
}
