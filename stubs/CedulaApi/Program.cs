// Stand-in for the ID-card web API (GET https://webservices.ec/api/cedula/<id>) that 001_ZenvezaLook's
// FrmPacientes, FrmFactura and FrmNCredito call to name a payer who is not yet a patient. It answers from
// its own data file (cedulas.txt: "cedula|nombre" lines) on 127.0.0.1 (port in settings.json), in the
// shape those forms read by position: on success the name starts at character 70 and runs to the next
// double quote; a rejected ID answers a body starting {"error" (400 for an ID whose check digit or
// province is wrong, 404 for a valid ID the registry does not hold).
using System.Text.Encodings.Web;
using System.Text.Json;

var settingsFile = args.Length > 0 ? args[0] : Path.Combine(AppContext.BaseDirectory, "settings.json");
var settings = JsonDocument.Parse(File.ReadAllText(settingsFile)).RootElement;
var dataFile = Path.Combine(Path.GetDirectoryName(Path.GetFullPath(settingsFile)), settings.GetProperty("Datos").GetString());
var json = new JsonSerializerOptions { Encoder = JavaScriptEncoder.UnsafeRelaxedJsonEscaping };

var builder = WebApplication.CreateBuilder();
builder.WebHost.UseUrls($"http://127.0.0.1:{settings.GetProperty("Port").GetInt32()}");
builder.Logging.ClearProviders();
var app = builder.Build();

app.MapGet("/api/cedula/{id}", (string id) =>
{
    if (!CedulaValida(id))
        return Results.Text(JsonSerializer.Serialize(new { error = "cedula no valida", cedula = id }, json), "application/json; charset=utf-8", null, 400);
    var persona = File.ReadLines(dataFile)
        .Where(l => !l.StartsWith('#') && l.Contains('|'))
        .Select(l => l.Split('|'))
        .FirstOrDefault(p => p[0].Trim() == id);
    if (persona == null)
        return Results.Text(JsonSerializer.Serialize(new { error = "cedula no registrada", cedula = id }, json), "application/json; charset=utf-8", null, 404);
    var body = JsonSerializer.Serialize(new { success = true, data = new { identificacion = id, razonSocial = persona[1].Trim() } }, json);
    return Results.Text(body, "application/json; charset=utf-8");
});

app.Run();

// Ecuadorian ID card: 10 digits, province 01-24 or 30, third digit below 6, mod-10 check digit.
static bool CedulaValida(string id)
{
    if (id.Length != 10 || !id.All(char.IsAsciiDigit)) return false;
    var provincia = int.Parse(id[..2]);
    if (!(provincia is >= 1 and <= 24 || provincia == 30) || id[2] >= '6') return false;
    var suma = 0;
    for (var i = 0; i < 9; i++)
    {
        var producto = (id[i] - '0') * (i % 2 == 0 ? 2 : 1);
        suma += producto > 9 ? producto - 9 : producto;
    }
    return (10 - suma % 10) % 10 == id[9] - '0';
}
