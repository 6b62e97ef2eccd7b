using System;
namespace general.errores;

/// <summary>
/// Throwing this type marks an error that envioEx will not report.
/// </summary>
public class generalException : Exception
{
    public generalException(string Message) : base(Message)
    {
    }
}
