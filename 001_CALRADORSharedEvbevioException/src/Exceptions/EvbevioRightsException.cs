/*
 * Signals a missing object or program right as an exception typed by EvbevioRightsType. It holds a
 * local timestamp and an optional class, method and line supplied by the caller, and Newtonsoft
 * serializes it opt-in.
 */
using CALRADOR.Shared.EvbevioException.Enums;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;
using System;

namespace CALRADOR.Shared.EvbevioException.Exceptions;

[JsonObject(MemberSerialization.OptIn)]
public class EvbevioRightsException : Exception
{
    [JsonProperty]
    public DateTime Date { get; private set; }
    [JsonProperty]
    [JsonConverter(typeof(StringEnumConverter))]
    public EvbevioRightsType Type { get; private set; }
    [JsonProperty]
    public string? Class { get; private set; }
    [JsonProperty]
    public string? Method { get; private set; }
    [JsonProperty]
    public int? LineNumber { get; private set; }

    /// <summary>
    /// No message reaches the base constructor, so Exception.Message falls back to the runtime's
    /// default text and only Type identifies the failure.
    /// </summary>
    public EvbevioRightsException(
        EvbevioRightsType type,
        string? className = null,
        string? method = null,
        int? lineNumber = null)
    {
        Date = DateTime.Now;
        Type = type;
        Class = className;
        Method = method;
        LineNumber = lineNumber;
    }
}
