// Stand-in for the NWR register server (Nationales Waffenregister). The real register is a
// government service; this small HTTP server on 127.0.0.1 takes the reports ConnectorNWR sends,
// checks the fields the register needs, assigns NWR ids and answers status queries.
//
//   POST /meldungen                  one report (JSON) -> statuscode 1 (angenommen, with
//                                    transaktionsID) or 5 (abgelehnt, with fehlercode/fehlertext)
//   GET  /meldungen/{transaktionsID} its state -> statuscode 4 (verarbeitet) with waffeID and
//                                    waffenteile [{id, teilCode}], or 5 if the id is unknown
//
// Every request must carry Basic authentication (Anwenderkennung:PIN). State is kept in memory.
// Usage: dotnet NWR.dll [PORT=15090]
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Text.Json.Nodes;
using System.Threading;

static class Program
{
    const string Alphabet = "ABCDEFGHIJKLMNOPQRSTUVWXYZ";

    class Transaktion
    {
        public string Id;
        public string NachrichtenId;
        public bool Verarbeitet;
        public bool Rueckabgewickelt;
        public DateTime Ergebnisdatum;
        public string WaffeId = "";
        public List<(string Id, string TeilCode)> Teile = new List<(string, string)>();
        public string Hinweis;
    }

    static readonly object Sperre = new object();
    static readonly Dictionary<string, Transaktion> Transaktionen = new Dictionary<string, Transaktion>();
    // Ids continue from the seconds since 2020, so a restarted stand-in never repeats an id it gave
    // out before; transaction ids are GUIDs for the same reason.
    static int laufendeId = (int)(DateTime.UtcNow - new DateTime(2020, 1, 1)).TotalSeconds;

    static void Main(string[] args)
    {
        int port = args.Length > 0 ? int.Parse(args[0]) : 15090;
        var listener = new HttpListener();
        listener.Prefixes.Add($"http://127.0.0.1:{port}/");
        listener.Start();
        Console.WriteLine($"NWR stand-in listening on http://127.0.0.1:{port}/");
        while (true)
        {
            var context = listener.GetContext();
            ThreadPool.QueueUserWorkItem(_ => Bearbeite(context));
        }
    }

    static void Bearbeite(HttpListenerContext context)
    {
        int httpStatus = 200;
        JsonObject antwort;
        try
        {
            string pfad = context.Request.Url.AbsolutePath.Trim('/');
            if (!Angemeldet(context.Request))
            {
                httpStatus = 401;
                antwort = Fehler("Anmeldung abgelehnt", "1000", "Anwenderkennung und PIN fehlen.");
            }
            else if (context.Request.HttpMethod == "POST" && pfad == "meldungen")
            {
                string text;
                using (var leser = new StreamReader(context.Request.InputStream, Encoding.UTF8))
                    text = leser.ReadToEnd();
                antwort = NimmMeldung(JsonNode.Parse(text) as JsonObject);
            }
            else if (context.Request.HttpMethod == "GET" && pfad.StartsWith("meldungen/"))
            {
                antwort = Status(Uri.UnescapeDataString(pfad.Substring("meldungen/".Length)));
                if (antwort["statuscode"].GetValue<int>() == 5) httpStatus = 404;
            }
            else
            {
                httpStatus = 404;
                antwort = Fehler("Unbekannte Anfrage", "1099", context.Request.HttpMethod + " /" + pfad);
            }
        }
        catch (Exception ex)
        {
            httpStatus = 400;
            antwort = Fehler("Meldung nicht lesbar", "1098", ex.Message);
        }

        Console.WriteLine($"{context.Request.HttpMethod} {context.Request.Url.AbsolutePath} -> {antwort.ToJsonString()}");
        byte[] daten = Encoding.UTF8.GetBytes(antwort.ToJsonString());
        context.Response.StatusCode = httpStatus;
        context.Response.ContentType = "application/json; charset=utf-8";
        context.Response.ContentLength64 = daten.Length;
        context.Response.OutputStream.Write(daten, 0, daten.Length);
        context.Response.Close();
    }

    static bool Angemeldet(HttpListenerRequest request)
    {
        string kopf = request.Headers["Authorization"] ?? "";
        if (!kopf.StartsWith("Basic ")) return false;
        string[] teile = Encoding.UTF8.GetString(Convert.FromBase64String(kopf.Substring(6))).Split(':', 2);
        // Any non-empty Anwenderkennung and PIN pass. Nothing here checks them against registered
        // users, as a real register would.
        return teile.Length == 2 && teile[0] != "" && teile[1] != "";
    }

    static JsonObject Fehler(string statustext, string fehlercode, string fehlertext) => new JsonObject
    {
        ["statuscode"] = 5,
        ["statustext"] = statustext,
        ["fehlercode"] = fehlercode,
        ["fehlertext"] = fehlertext,
    };

    // ---------------------------------------------------------------- reports

    static JsonObject NimmMeldung(JsonObject meldung)
    {
        var fehler = new List<string>();
        var ungueltig = new List<string>();
        lock (Sperre)
        {
            Transaktion bezug = Pruefe(meldung, fehler, ungueltig, out string bezugFehler);
            if (fehler.Count > 0)
                return Fehler("Meldung abgelehnt", "1001", "Pflichtangaben fehlen: " + string.Join(", ", fehler));
            if (ungueltig.Count > 0)
                return Fehler("Meldung abgelehnt", "1002", "Ungültige NWR-Id: " + string.Join(", ", ungueltig));
            if (bezugFehler != null)
                return Fehler("Meldung abgelehnt", "1003", bezugFehler);

            var transaktion = new Transaktion
            {
                Id = "TX-" + Guid.NewGuid().ToString("N"),
                NachrichtenId = Guid.NewGuid().ToString(),
            };
            if (bezug != null)
            {
                bezug.Rueckabgewickelt = true;
                transaktion.Hinweis = $"Meldung {bezug.Id} wurde rückabgewickelt.";
            }
            else
            {
                VergibIds(meldung, transaktion);
            }
            Transaktionen[transaktion.Id] = transaktion;
            return new JsonObject
            {
                ["transaktionsID"] = transaktion.Id,
                ["nachrichtenID"] = transaktion.NachrichtenId,
                ["statuscode"] = 1,
                ["statustext"] = "Meldung angenommen",
            };
        }
    }

    static JsonObject Status(string transaktionsId)
    {
        lock (Sperre)
        {
            if (!Transaktionen.TryGetValue(transaktionsId, out var t))
                return Fehler("Transaktion unbekannt", "1004", $"Keine Meldung mit der Transaktions-Id {transaktionsId}.");
            if (!t.Verarbeitet)
            {
                t.Verarbeitet = true;
                t.Ergebnisdatum = DateTime.Now;
            }
            var teile = new JsonArray();
            foreach (var (id, teilCode) in t.Teile)
                teile.Add(new JsonObject { ["id"] = id, ["teilCode"] = teilCode == "" ? null : teilCode });
            return new JsonObject
            {
                ["transaktionsID"] = t.Id,
                ["nachrichtenID"] = t.NachrichtenId,
                ["statuscode"] = 4,
                ["statustext"] = "Verarbeitet",
                ["verarbeitungscode"] = "0",
                ["verarbeitungstext"] = "Meldung erfolgreich verarbeitet",
                ["ergebnisdatum"] = t.Ergebnisdatum.ToString("yyyy-MM-ddTHH:mm:ss"),
                ["waffeID"] = t.WaffeId == "" ? null : t.WaffeId,
                ["waffenteile"] = teile,
                ["weitereInformationen"] = t.Hinweis,
            };
        }
    }

    // Collects missing required fields and malformed ids. For a reversal it returns the report to
    // reverse (or sets bezugFehler when that report cannot be reversed).
    static Transaktion Pruefe(JsonObject m, List<string> fehler, List<string> ungueltig, out string bezugFehler)
    {
        bezugFehler = null;
        var melder = m["melder"] as JsonObject;
        foreach (var feld in new[] { "anwenderkennung", "personenID", "erlaubnisID" })
            if (!Hat(melder, feld)) fehler.Add("melder." + feld);
        if ((m["meldungsart"]?.GetValue<int>() ?? 0) <= 0) fehler.Add("meldungsart");

        if (m["transaktion"] is JsonObject tx)
        {
            string alteId = Text(tx, "oldTransaktionsID");
            if (alteId == "") { fehler.Add("transaktion.oldTransaktionsID"); return null; }
            if (!Transaktionen.TryGetValue(alteId, out var alt))
                bezugFehler = $"Die Meldung {alteId} ist im Register nicht bekannt.";
            else if (!alt.Verarbeitet)
                bezugFehler = $"Die Meldung {alteId} ist noch nicht verarbeitet.";
            else if (alt.Rueckabgewickelt)
                bezugFehler = $"Die Meldung {alteId} wurde bereits rückabgewickelt.";
            return alt;
        }

        if (m["umbau"] is JsonObject umbau)
            PruefeBezug(umbau["orgWaffe"] as JsonObject, umbau["umbauWaffe"] as JsonObject, "umbau.orgWaffe", "umbau.umbauWaffe", fehler, ungueltig);
        else if (m["korrektur"] is JsonObject korrektur)
            PruefeBezug(korrektur["origWaffe"] as JsonObject, korrektur["korrekturWaffe"] as JsonObject, "korrektur.origWaffe", "korrektur.korrekturWaffe", fehler, ungueltig);
        else
        {
            var waffe = m["waffe"] as JsonObject;
            var erwerber = m["erwerber"] as JsonObject;
            if (waffe == null && erwerber == null) fehler.Add("waffe");
            if (waffe != null)
            {
                PruefeWaffe(waffe, "waffe", fehler, ungueltig);
                if (!HatDatum(waffe, "aktionsdatum")) fehler.Add("waffe.aktionsdatum");
            }
            else if (!HatDatum(erwerber, "geplantesDatum")) fehler.Add("erwerber.geplantesDatum");
            if (erwerber != null) PruefeGegenseite(erwerber, fehler);
        }
        return null;
    }

    // A reconstruction or correction names a registered weapon (or part) and its new data.
    static void PruefeBezug(JsonObject vorher, JsonObject nachher, string pfadVorher, string pfadNachher, List<string> fehler, List<string> ungueltig)
    {
        var erstesTeil = (vorher?["waffenteilen"] as JsonArray)?.FirstOrDefault() as JsonObject;
        if (!Hat(vorher, "waffeNWR_ID") && !Hat(erstesTeil, "waffeteilNWR_ID"))
            fehler.Add(pfadVorher + ".waffeNWR_ID (NWR-Id des gemeldeten Gegenstands)");
        if (nachher == null) { fehler.Add(pfadNachher); return; }
        PruefeWaffe(nachher, pfadNachher, fehler, ungueltig);
        if (!HatDatum(nachher, "aktionsdatum")) fehler.Add(pfadNachher + ".aktionsdatum");
    }

    // A weapon without an NWR id is registered and needs its describing fields; the same holds for
    // each part without an id. A report without serial number and id is a part report.
    static void PruefeWaffe(JsonObject w, string pfad, List<string> fehler, List<string> ungueltig)
    {
        var teile = (w["waffenteilen"] as JsonArray)?.OfType<JsonObject>().ToList() ?? new List<JsonObject>();
        bool istWaffe = Hat(w, "serialNr") || Hat(w, "waffeNWR_ID");
        if (!istWaffe && teile.Count == 0) fehler.Add(pfad + ".serialNr");
        if (istWaffe)
        {
            if (Hat(w, "waffeNWR_ID"))
                PruefeId(Text(w, "waffeNWR_ID"), pfad + ".waffeNWR_ID", ungueltig);
            else
                PruefePflicht(w, pfad, new[] { "serialNr", "kategorie", "anlage1", "feingliederung", "technischeAusfuehrung", "kaliber1Code" }, fehler);
        }
        for (int i = 0; i < teile.Count; i++)
        {
            string teilPfad = $"{pfad}.waffenteilen[{i}]";
            if (Hat(teile[i], "waffeteilNWR_ID"))
                PruefeId(Text(teile[i], "waffeteilNWR_ID"), teilPfad + ".waffeteilNWR_ID", ungueltig);
            else
                PruefePflicht(teile[i], teilPfad, new[] { "wesentlichesWT", "kategorie", "anlage1", "feingliederung", "technischeAusfuehrung" }, fehler);
        }
    }

    static void PruefePflicht(JsonObject o, string pfad, string[] felder, List<string> fehler)
    {
        foreach (var feld in felder)
            if (!Hat(o, feld)) fehler.Add(pfad + "." + feld);
        if (!Hat(o, "herstellerBezCode") && !Hat(o, "herstellerBezText"))
            fehler.Add(pfad + ".herstellerBezCode");
    }

    // The other party: the transferor of an acquisition, the acquirer of a transfer. It is named by
    // person id and permit id, or else by its contact with address. Import and export permits are
    // required for the types that cross the border.
    static void PruefeGegenseite(JsonObject e, List<string> fehler)
    {
        string erwerbsart = Text(e, "erwerbersartCode");
        string ueberlassungsart = Text(e, "ueberlassungsartCode");
        if (erwerbsart == "" && ueberlassungsart == "") return;

        string idFeld = erwerbsart != "" ? "ueberlasserPersonID" : "erwerberPersonID";
        if (!Hat(e, idFeld) || !Hat(e, "erwerbsErlaubnisID"))
        {
            if (e["kontakt"] is not JsonObject kontakt)
                fehler.Add($"erwerber.kontakt (oder erwerber.{idFeld} und erwerber.erwerbsErlaubnisID)");
            else
            {
                if (!Hat(kontakt, "name")) fehler.Add("erwerber.kontakt.name");
                if (kontakt["natuerlichePerson"]?.GetValue<bool>() == true && !Hat(kontakt, "vorname")) fehler.Add("erwerber.kontakt.vorname");
                if (kontakt["anschrift"] is not JsonObject anschrift)
                    fehler.Add("erwerber.kontakt.anschrift");
                else
                {
                    if (!Hat(anschrift, "ort")) fehler.Add("erwerber.kontakt.anschrift.ort");
                    if (!Hat(anschrift, "strasse") && !Hat(anschrift, "postfach")) fehler.Add("erwerber.kontakt.anschrift.strasse");
                }
            }
        }
        if (new[] { "4", "5", "6" }.Contains(erwerbsart) && !Hat(e, "einfuhrerlaubnisID")) fehler.Add("erwerber.einfuhrerlaubnisID");
        if (new[] { "5", "6" }.Contains(ueberlassungsart) && !Hat(e, "ausfuhrerlaubnisID")) fehler.Add("erwerber.ausfuhrerlaubnisID");
    }

    // ---------------------------------------------------------------- ids

    // A newly registered weapon gets its id, reported with the ids of all its parts in the order
    // sent. For a weapon already registered only the parts registered now are reported, each with
    // its essential-part code. A part report lists its parts in the order sent, main part first.
    static void VergibIds(JsonObject meldung, Transaktion t)
    {
        bool mitBezug = meldung["umbau"] != null || meldung["korrektur"] != null;
        var w = (meldung["umbau"]?["umbauWaffe"] ?? meldung["korrektur"]?["korrekturWaffe"] ?? meldung["waffe"]) as JsonObject;
        if (w == null) return;
        var teile = (w["waffenteilen"] as JsonArray)?.OfType<JsonObject>().ToList() ?? new List<JsonObject>();
        bool istWaffe = Hat(w, "serialNr") || Hat(w, "waffeNWR_ID");

        if (istWaffe && !Hat(w, "waffeNWR_ID") && !mitBezug)
        {
            t.WaffeId = NeueId('W');
            foreach (var teil in teile)
                t.Teile.Add((Hat(teil, "waffeteilNWR_ID") ? Text(teil, "waffeteilNWR_ID") : NeueId('T'), ""));
        }
        else if (istWaffe)
        {
            foreach (var teil in teile.Where(x => !Hat(x, "waffeteilNWR_ID")))
                t.Teile.Add((NeueId('T'), Text(teil, "wesentlichesWT")));
        }
        else
        {
            foreach (var teil in teile)
                t.Teile.Add((Hat(teil, "waffeteilNWR_ID") ? Text(teil, "waffeteilNWR_ID") : NeueId('T'), ""));
        }
    }

    // Ids look like W2025-219876543-K: kind letter, year, number, check letter. The check letter is
    // the sum of all digits weighted 1, 3, 1, 3 ... plus (from 2023 on) the position of the kind
    // letter in the alphabet, modulo 26.
    static string NeueId(char art)
    {
        string rumpf = $"{art}{DateTime.Now.Year}-{++laufendeId:D9}-";
        return rumpf + Alphabet[Pruefsumme(rumpf) % 26];
    }

    static int Pruefsumme(string id)
    {
        int.TryParse(id.Split('-')[0].Substring(1), out int jahr);
        int summe = jahr >= 2023 ? Math.Max(0, Alphabet.IndexOf(char.ToUpper(id[0]))) : 0;
        int faktor = 1;
        foreach (char c in id.Where(char.IsAsciiDigit))
        {
            summe += (c - '0') * faktor;
            faktor = faktor == 1 ? 3 : 1;
        }
        return summe;
    }

    static void PruefeId(string id, string pfad, List<string> ungueltig)
    {
        bool gueltig = id.Length > 2 && id.Contains('-')
            && Pruefsumme(id) % 26 == Math.Max(0, Alphabet.IndexOf(char.ToUpper(id[^1])));
        if (!gueltig) ungueltig.Add($"{pfad} '{id}'");
    }

    // ---------------------------------------------------------------- JSON helpers

    static string Text(JsonObject o, string feld)
    {
        var wert = o?[feld];
        return wert == null ? "" : (wert.GetValueKind() == System.Text.Json.JsonValueKind.String ? wert.GetValue<string>() : wert.ToJsonString()).Trim();
    }

    static bool Hat(JsonObject o, string feld) => Text(o, feld) != "";

    static bool HatDatum(JsonObject o, string feld) =>
        DateTime.TryParse(Text(o, feld), out var datum) && datum.Year > 1;
}
