/*
 * Wraps a reporting failure of a given EvbevioReportType as an exception with a local timestamp
 * and a source location, serialized through Newtonsoft. The location comes either from the wrapped
 * exception's stack trace or from optional caller arguments, which stay null when omitted.
 */
using CALRADOR.Shared.EvbevioException.Enums;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;
using System;
using System.Diagnostics;

namespace CALRADOR.Shared.EvbevioException.Exceptions;

[JsonObject(MemberSerialization.OptIn)]
public class EvbevioReportException : Exception
{
    [JsonProperty]
    public DateTime Date { get; private set; }
    /// <summary>
    /// StringEnumConverter writes the enum member's name rather than its number, so renaming a
    /// member changes the serialized output.
    /// </summary>
    [JsonProperty]
    [JsonConverter(typeof(StringEnumConverter))]
    public EvbevioReportType Type { get; private set; }
    [JsonProperty]
    public string? Message { get; private set; }
    [JsonProperty]
    public string? Class { get; private set; }
    [JsonProperty]
    public string? Method { get; private set; }
    [JsonProperty]
    public int? LineNumber { get; private set; }

    public EvbevioReportException(EvbevioReportType type, string message, Exception ex) : base(message, ex)
    {
        Date = DateTime.Now;
        Type = type;
        Message = message;
        StackTrace st = new StackTrace(ex, true);
        // The last frame is the outermost method the exception passed through, and its line is 0
        // when no debug symbols exist.
        StackFrame sf = st.GetFrame(st.FrameCount - 1)!;
        var method = sf.GetMethod()!;
        Class = method.ReflectedType?.Name;
        Method = method.Name;
        LineNumber = sf.GetFileLineNumber();
    }

    public EvbevioReportException(
        EvbevioReportType type,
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
