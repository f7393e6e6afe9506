namespace RecursosZalterio {
    /// <summary>
    /// Credenciales del administrador que recoge la ventana LogAmin; las usa la página de sesiones
    /// para cerrar sesiones de otros usuarios.
    /// </summary>
    public static class Global {
        public static string NameUser { get; set; } = string.Empty;
        public static string PassUser { get; set; } = string.Empty;
    }
}
