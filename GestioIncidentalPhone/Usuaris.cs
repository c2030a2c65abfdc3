namespace GestioIncidentalPhone
{
    /// <summary>
    /// The last user who tried to log in, kept in usuari.xml so the login page offers it again.
    /// </summary>
    public class Usuaris
    {
        public string Usuari { get; set; }
    }
}
