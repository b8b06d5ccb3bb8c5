/*
 * Carries an application failure with an EvbevioAppType category, a local-time stamp, a message
 * and a source location, and Newtonsoft serializes all of them. One constructor reads the location
 * from the wrapped exception's stack trace. The other takes it from the caller and leaves it null
 * when omitted.
 */
using CALRADOR.Shared.EvbevioException.Enums;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;
using System;
using System.Diagnostics;

namespace CALRADOR.Shared.EvbevioException.Exceptions;

/// <summary>
/// OptIn writes only the [JsonProperty] members, which keeps the inherited StackTrace and
/// InnerException out of the JSON.
/// </summary>
[JsonObject(MemberSerialization.OptIn)]
public class EvbevioAppException : Exception
{
    [JsonProperty]
    public DateTime Date { get; private set; }
    [JsonProperty]
    [JsonConverter(typeof(StringEnumConverter))]
    public EvbevioAppType Type { get; private set; }
    [JsonProperty]
    public string? Message { get; private set; }
    [JsonProperty]
    public string? Class { get; private set; }
    [JsonProperty]
    public string? Method { get; private set; }
    [JsonProperty]
    public int? LineNumber { get; private set; }

    public EvbevioAppException(EvbevioAppType type, string message, Exception ex) : base(message, ex)
    {
        Date = DateTime.Now;
        Type = type;
        Message = message;
        StackTrace st = new StackTrace(ex, true);
        // Takes the outermost frame of the caught exception's trace, not its throw site, and
        // GetFileLineNumber gives 0 when there are no debug symbols.
        StackFrame sf = st.GetFrame(st.FrameCount - 1)!;
        var method = sf.GetMethod()!;
        Class = method.ReflectedType?.Name;
        Method = method.Name;
        LineNumber = sf.GetFileLineNumber();
    }

    public EvbevioAppException(
        EvbevioAppType type,
        string message,
        string? className = null,
        string? method = null,
        int? lineNumber = null) : base(message)
    {
        Date = DateTime.Now;
        Type = type;
        Message = message;
        Class = className;
        Method = method;
        LineNumber = lineNumber;
    }
}
