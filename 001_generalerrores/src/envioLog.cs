using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Drawing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
namespace general.errores;

public class envioLog
{
    /// <summary>
    /// eProcedimiento is not used; only eTexto becomes the mail body.
    /// </summary>
    [MethodImpl(MethodImplOptions.NoInlining | MethodImplOptions.NoOptimization)]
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
        catch (Exception ex)
        {
            // Any failure while building or sending the report is swallowed so that reporting an
            // error never raises a new one.
            ProjectData.SetProjectError(ex);
            Exception ex2 = ex;
            ProjectData.ClearProjectError();
        }
    }

    [MethodImpl(MethodImplOptions.NoInlining | MethodImplOptions.NoOptimization)]
    public static void envioEx(Exception inEx, string eProcedimiento = "", bool capturaPantalla = true)
    {
        try
        {
            // Exceptions of this type are deliberately never mailed.
            if (inEx is generalException)
            {
                return;
            }
            string text = "Error : " + DateTime.Now.ToString() + "\r\n";
            text = text + "Apli.   [" + My.MyProject.Application.Info.ProductName + "]\r\n";
            // The procedure line appears only when a non-empty name is passed.
            if (Operators.CompareString(eProcedimiento, "", TextCompare: false) != 0)
            {
                text = text + "Proced. [" + eProcedimiento + "]\r\n";
            }
            text = text + "Texto   [" + textoError(inEx) + "]\r\n";
            text = text + "sistema [" + My.MyProject.Computer.Info.OSFullName + "," + My.MyProject.Computer.Info.OSPlatform + "," + My.MyProject.Computer.Info.OSVersion + "]\r\n";
            text = text + "memoria [" + My.MyProject.Computer.Info.AvailablePhysicalMemory.ToString() + "," + My.MyProject.Computer.Info.AvailableVirtualMemory.ToString() + "]\r\n";
            text = text + "usuario [" + My.MyProject.Computer.Name + "," + My.MyProject.User.Name + "," + My.MyProject.User.CurrentPrincipal.Identity.Name + "]\r\n";
            text = text + "version [" + My.MyProject.Application.Info.Version.ToString() + "]\r\n";
            text = text + "Stack   [" + inEx.StackTrace + "]\r\n";
            text += "v 0.2";
            // The capture is always written to the same temp file, so each report overwrites the
            // previous one.
            string text2 = Path.GetTempPath() + "logCapture.bmp";
            Dalravik.Comunicaciones.SendMailGmail sendMailGmail = new Dalravik.Comunicaciones.SendMailGmail();
            sendMailGmail.Body = text;
            sendMailGmail.DestinatarioAdd("soporte@correo.example");
            sendMailGmail.Subject = "[ERROR] " + My.MyProject.Application.Info.ProductName;
            if (capturaPantalla)
            {
                GetScreenCapture().Save(text2);
                sendMailGmail.AttachAdd(text2);
            }
            sendMailGmail.Envio();
        }
        catch (Exception ex)
        {
            ProjectData.SetProjectError(ex);
            Exception ex2 = ex;
            ProjectData.ClearProjectError();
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
        string text = "{" + ex.Message + "} -- ";
        if (ex.InnerException != null)
        {
            text += textoError(ex.InnerException);
        }
        return text;
    }
}
