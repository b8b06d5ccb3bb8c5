// Stand-in for the sync back end (SignalR 2.x hub "DataHub") that frmMain.StartSignalR connects to.
// Speaks the SignalR 2.x long-polling transport (negotiate, connect, start, poll, send, abort).
// After a client has started, it calls RequestWaffen and RequestAdressen on it and prints each
// hub call the client sends back (SendWaffen / SendAdressen) as one JSON line, also appended to
// the file given as second argument.
// Usage: SyncHub [PORT=15080] [OUTFILE]
using System;
using System.Collections.Concurrent;
using System.IO;
using System.Net;
using System.Text;
using System.Text.Json;
using System.Text.Json.Nodes;
using System.Threading;
using System.Threading.Tasks;
using System.Web;

class Connection
{
    public string SageId;
    public int MessageId;
    public readonly BlockingCollection<JsonNode> Outbox = new();
}

static class Program
{
    static readonly ConcurrentDictionary<string, Connection> Connections = new();
    static readonly object WriteLock = new();
    static string _outFile;

    static void Main(string[] args)
    {
        string port = args.Length > 0 ? args[0] : "15080";
        _outFile = args.Length > 1 ? args[1] : null;
        var listener = new HttpListener();
        listener.Prefixes.Add($"http://127.0.0.1:{port}/");
        listener.Start();
        Console.WriteLine($"SyncHub stand-in listening on http://127.0.0.1:{port}/signalr");
        while (true)
        {
            var ctx = listener.GetContext();
            Task.Run(() => Handle(ctx));
        }
    }

    static void Handle(HttpListenerContext ctx)
    {
        var q = ctx.Request.QueryString;
        string action = ctx.Request.Url.AbsolutePath.TrimEnd('/');
        action = action.Substring(action.LastIndexOf('/') + 1);
        string token = q["connectionToken"];
        Connection conn = token != null && Connections.TryGetValue(token, out var c) ? c : null;
        try
        {
            switch (action)
            {
                case "negotiate":
                    string id = Guid.NewGuid().ToString();
                    Connections[id] = new Connection { SageId = q["SageId"] };
                    Reply(ctx, new JsonObject
                    {
                        ["Url"] = "/signalr", ["ConnectionToken"] = id, ["ConnectionId"] = id,
                        ["KeepAliveTimeout"] = null, ["DisconnectTimeout"] = 30.0, ["ConnectionTimeout"] = 110.0,
                        ["TryWebSockets"] = false, ["ProtocolVersion"] = q["clientProtocol"],
                        ["TransportConnectTimeout"] = 5.0, ["LongPollDelay"] = 0.0
                    });
                    break;
                case "connect" when conn != null && q["transport"] == "longPolling":
                    Reply(ctx, new JsonObject { ["C"] = "0", ["S"] = 1, ["M"] = new JsonArray() });
                    break;
                case "start" when conn != null:
                    // The requester is the (here imagined) web customer whose id the client echoes back.
                    foreach (string method in new[] { "RequestWaffen", "RequestAdressen" })
                        conn.Outbox.Add(new JsonObject { ["H"] = "DataHub", ["M"] = method, ["A"] = new JsonArray(token) });
                    Reply(ctx, new JsonObject { ["Response"] = "started" });
                    break;
                case "poll" or "reconnect" when conn != null:
                    var messages = new JsonArray();
                    // The poll is held for at most 20 seconds before an empty message list comes
                    // back, shorter than the 110-second ConnectionTimeout announced at negotiate,
                    // which a SignalR 2.x server uses as its long-poll hold time.
                    if (conn.Outbox.TryTake(out var first, TimeSpan.FromSeconds(20)))
                    {
                        messages.Add(first);
                        while (conn.Outbox.TryTake(out var more)) messages.Add(more);
                    }
                    // The cursor is only a running count of delivered messages; the messageId the
                    // client sends back is ignored, unlike SignalR, which resumes from it.
                    int cursor = Interlocked.Add(ref conn.MessageId, messages.Count);
                    Reply(ctx, new JsonObject { ["C"] = cursor.ToString(), ["M"] = messages });
                    break;
                case "send" when conn != null:
                    string body = new StreamReader(ctx.Request.InputStream, Encoding.UTF8).ReadToEnd();
                    var call = JsonNode.Parse(HttpUtility.ParseQueryString(body)["data"]).AsObject();
                    var record = new JsonObject
                    {
                        ["ConnectionId"] = token, ["SageId"] = conn.SageId, ["Hub"] = call["H"]?.DeepClone(),
                        ["Method"] = call["M"]?.DeepClone(), ["Args"] = call["A"]?.DeepClone()
                    };
                    Record(record.ToJsonString());
                    // The hub call is only recorded, never invoked, and the reply carries just the
                    // invocation id, as SignalR answers a void hub method that succeeds.
                    Reply(ctx, new JsonObject { ["I"] = call["I"]?.ToString() });
                    break;
                case "abort" when conn != null:
                    Connections.TryRemove(token, out _);
                    conn.Outbox.CompleteAdding(); // ends a waiting poll at once
                    Reply(ctx, null);
                    break;
                default:
                    ctx.Response.StatusCode = conn == null && token != null ? 403 : 400;
                    ctx.Response.Close();
                    break;
            }
        }
        catch (Exception ex)
        {
            Console.Error.WriteLine($"{action}: {ex.Message}");
            try { ctx.Response.StatusCode = 500; ctx.Response.Close(); } catch { }
        }
    }

    static void Reply(HttpListenerContext ctx, JsonNode json)
    {
        byte[] bytes = Encoding.UTF8.GetBytes(json?.ToJsonString() ?? "");
        ctx.Response.ContentType = "application/json; charset=UTF-8";
        ctx.Response.ContentLength64 = bytes.Length;
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length);
        ctx.Response.Close();
    }

    static void Record(string line)
    {
        lock (WriteLock)
        {
            Console.WriteLine(line);
            if (_outFile != null) File.AppendAllText(_outFile, line + Environment.NewLine);
        }
    }
}
