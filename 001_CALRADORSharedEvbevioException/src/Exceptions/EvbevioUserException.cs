/*
 * Represents a user-related failure of a given EvbevioUserType as an exception with a local
 * timestamp, a message and a source location, which Newtonsoft serializes opt-in. The location is
 * read from a wrapped exception's stack trace or passed in by the caller.
 */
using CALRADOR.Shared.EvbevioException.Enums;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;
using System;
using System.Diagnostics;

namespace CALRADOR.Shared.EvbevioException.Exceptions;

[JsonObject(MemberSerialization.OptIn)]
public class EvbevioUserException : Exception
{
    [JsonProperty]
    public DateTime Date { get; private set; }
    [JsonProperty]
    [JsonConverter(typeof(StringEnumConverter))]
    public EvbevioUserType Type { get; private set; }
    /// <summary>
    /// This Message hides Exception.Message, and both hold the same text because each constructor
    /// also passes it to the base.
    /// </summary>
    [JsonProperty]
    public string? Message { get; private set; }
    [JsonProperty]
    public string? Class { get; private set; }
    [JsonProperty]
    public string? Method { get; private set; }
    [JsonProperty]
    public int? LineNumber { get; private set; }

    public EvbevioUserException(EvbevioUserType type, string message, Exception ex) : base(message, ex)
    {
        Date = DateTime.Now;
        Type = type;
        Message = message;
        StackTrace st = new StackTrace(ex, true);
        // Uses the trace's final frame, the outermost caller reached, and requests file info so
        // the line number can resolve.
        StackFrame sf = st.GetFrame(st.FrameCount - 1)!;
        var method = sf.GetMethod()!;
        Class = method.ReflectedType?.Name;
        Method = method.Name;
        LineNumber = sf.GetFileLineNumber();
    }

    public EvbevioUserException(
        EvbevioUserType type,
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
