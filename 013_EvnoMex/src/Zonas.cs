/*
 * Holds one settable string and one settable boolean flag, without validation.
 */
namespace EvnoMex
{
    class Zonas
    {
        public string Nombre { get; set; }

        public bool Activ { get; set; }
    }
}
