/*
 * Wraps a failure of a given GarvaVikType into an exception that holds a local timestamp, a
 * message and a source location for opt-in Newtonsoft serialization. The location is read from an
 * inner exception's stack trace or supplied by the caller, in which case it may be null.
 */
using CALRADOR.Shared.EvbevioException.Enums;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;
using System;
using System.Diagnostics;

namespace CALRADOR.Shared.EvbevioException.Exceptions;

[JsonObject(MemberSerialization.OptIn)]
public class GarvaVikException : Exception
{
    [JsonProperty]
    public DateTime Date { get; private set; }
    [JsonProperty]
    [JsonConverter(typeof(StringEnumConverter))]
    public GarvaVikType Type { get; private set; }
    [JsonProperty]
    public string? Message { get; private set; }
    [JsonProperty]
    public string? Class { get; private set; }
    [JsonProperty]
    public string? Method { get; private set; }
    [JsonProperty]
    public int? LineNumber { get; private set; }

    public GarvaVikException(GarvaVikType type, string message, Exception ex) : base(message, ex)
    {
        // DateTime.Now records local time, so stamps written on machines in different time zones
        // cannot be compared directly.
        Date = DateTime.Now;
        Type = type;
        Message = message;
        StackTrace st = new StackTrace(ex, true);
        StackFrame sf = st.GetFrame(st.FrameCount - 1)!;
        var method = sf.GetMethod()!;
        Class = method.ReflectedType?.Name;
        Method = method.Name;
        LineNumber = sf.GetFileLineNumber();
    }

    public GarvaVikException(
        GarvaVikType type,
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
