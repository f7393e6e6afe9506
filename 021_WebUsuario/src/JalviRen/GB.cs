/*
 * Holds process-wide static values and small helpers. GB and GBPR expose static fields and
 * properties that any code in the process can read and overwrite; the message window, for one,
 * reads GB's messages and writes its answer there. GBbas turns a client number into a zero-padded
 * code, and converts text to and from a string of digits shifted by a two-digit key. Lkutil checks
 * a typed key against a TextBox's caret and length for time, date or free-text input. None of
 * these keep per-instance state.
 */
using System;
using System.Collections.Generic;
using System.Windows;
using Microsoft.VisualBasic;

namespace JalviRen
{
    /// <summary>
    /// Static shared values; each property simply wraps its public backing field, so writing either
    /// the field or the property changes the same value.
    /// </summary>
    class GB
    {
        static public string DBformat = ".nsd";

        #region Const
        static public string _direc = string.Empty;
        static public string Direc { get { return _direc; } set { _direc = value; } }

        static public string _comun = string.Empty; //Fichero de todo tipo de fichas.
        static public string Comun { get { return _comun; } set { _comun = value; } }

        static public string _direx = string.Empty;
        static public string Direx { get { return _direx; } set { _direx = value; } }

        static public string _namem = string.Empty;
        static public string Namem { get { return _namem; } set { _namem = value; } }

        /// <summary>
        /// Read by the message window when it opens, so callers must set these before creating that
        /// window.
        /// </summary>
        static public string MsgError { get; set; }
        static public string MsgError2 { get; set; }
        /// <summary>
        /// Set to 0 when the message window opens and to 1 only by its accept button, so 0
        /// afterwards means the window closed any other way.
        /// </summary>
        static public int MsgAnswer { get; set; }

        static public int _doit = 0;
        static public int Doit { get { return _doit; } set { _doit = value; } }

        static public string LicenciaZalterio { get; set; }

        #endregion
    }
    /// <summary>
    /// Static values with no behaviour of their own; the two lists start empty and can be replaced
    /// as a whole through their setters.
    /// </summary>
    class GBPR
    {
        static public string CodigoCliente { get; set; }
        static public string FicheroCodigoAutorizado { get; set; }
        static public string CodigoAutorizadoPredeterminado { get; set; }
        static public string ResultVisualiza { get; set; }

        static public List<string> _Filterdat = new List<string>();
        static public List<string> Filterdat { get { return _Filterdat; } set { _Filterdat = value; } }

        static public List<string> _Filtercomplete = new List<string>();
        static public List<string> Filtercomplete { get { return _Filtercomplete; } set { _Filtercomplete = value; } }
    }
    class GBbas
    {
        /// <summary>
        /// Removes dots, left-pads with '0' to eight characters and prefixes "43"; for example
        /// "1.234" becomes "1234", then "00001234", then "4300001234".
        /// </summary>
        static public string Rellena_CodigoCliente(string datoscliente)
        {
            string Relleno = "";

            //A datoscliente llega el número de cliente NSNumero + NSMoneda + NSVerifica 
            if (datoscliente == null) return "";

            // The length check runs before dots are removed, so any ten-character input returns
            // empty, whether or not it holds dots.
            if (datoscliente.Length == 10) return "";

            datoscliente = datoscliente.Replace(".", "");

            if (datoscliente == null) return "";

            if (datoscliente.Length > 0)
            {
                char p = '0';
                // PadLeft on the empty string yields 8 minus the length zeros; if more than eight
                // characters remain, the width is negative and PadLeft throws.
                Relleno = Relleno.PadLeft(8 - datoscliente.Length, p) + datoscliente;
                Relleno = "43" + Relleno;
            }
            return Relleno;
        }

        /// <summary>
        /// Reverses PasstoPass: the first two digits are the key, and each following three-digit
        /// group minus the key is one ASCII code. For example, "05070" has key 5, and 070 minus 5
        /// gives 65, which is "A".
        /// </summary>
        static public string PassToText(string pass)
        {
            string llargo = "";
            string texto = "";

            if (string.IsNullOrEmpty(pass))
            {
                return llargo;
            }

            if (pass.Length <= 2) return llargo;

            int key = Convert.ToInt32(pass.Substring(0, 2));

            // The input must be 2 plus a multiple of 3 digits long, otherwise the last Substring
            // runs past the end and throws.
            for (int i = 2; i < pass.Length; i += 3)
            {
                int valor = Convert.ToInt32(pass.Substring(i, 3)) - key;

                byte caracter = 0;
                caracter = (byte)valor;
                byte[] bytes = { caracter };

                texto = texto + System.Text.Encoding.ASCII.GetString(bytes);
            }
            llargo = texto;

            return llargo;
        }

        /// <summary>
        /// Builds a random key from 0 to 98, writes it as two digits, then adds it to each ASCII
        /// code and writes the sum as three digits. For example, key 5 with "A" gives "05" then
        /// "070". The largest sum, 127 + 98, still fits in three digits.
        /// </summary>
        static public string PasstoPass(string texto)
        {
            //pasar password de texto a segun reglas 
            Random r = new Random();
            int key = r.Next(0, 99);
            string pass = "";
            if (!string.IsNullOrEmpty(texto))
            {
                pass = String.Format("{0:00}", key);
                // Characters outside ASCII are encoded as '?' before shifting.
                byte[] array = System.Text.Encoding.ASCII.GetBytes(texto);
                foreach (byte asciiCode in array)
                {
                    int val = Convert.ToInt32(asciiCode);
                    val = val + key;
                    pass = pass + String.Format("{0:000}", val);
                }
            }
            return pass;
        }

    }

    public class Lkutil
    {
        /// <summary>
        /// Checks one key press, taken from the first character of keyascii via Strings.Asc. tipo
        /// 90 handles times, 5 dates and 0 free text; any other tipo returns false. Casts assume
        /// ctrl is a TextBox.
        /// </summary>
        public bool PantX(System.Windows.Controls.Control ctrl, int tipo, int lgth, string keyascii)
        {
            int lg;
            int sl = 0;
            int ss = 0;
            string p = "";

            switch (tipo)
            {
                case 90: //Hora
                    int key = Strings.Asc(keyascii);
                    switch (key)
                    {
                        case 8: return true;
                        default:
                            if (key >= (int)'0' & key <= (int)'9')
                            {
                                switch (ctrl.GetType().ToString())
                                {
                                    case "System.Windows.Controls.TextBox":
                                        ss = ((System.Windows.Controls.TextBox)ctrl).SelectionStart;
                                        p = ((System.Windows.Controls.TextBox)ctrl).Text.Trim();
                                        break;
                                }
                                // ss and p are read before the typed digit lands; at caret 2 or 5
                                // a colon is appended, for example "12" becomes "12:" with the
                                // caret at 3.
                                if (ss == 2 || ss == 5)
                                {
                                    p = p + ":";
                                    ((System.Windows.Controls.TextBox)ctrl).Text = p.Trim();
                                    ((System.Windows.Controls.TextBox)ctrl).SelectionStart = ss + 1;
                                }

                                // Compares the caret position from before the colon was inserted
                                // with the maximum length.
                                if (ss == lgth)
                                {
                                    System.Console.Beep();
                                    return true;
                                }
                                return false;
                            }
                            System.Console.Beep();
                            return true;
                    }

                case 5: //Fecha
                    key = Strings.Asc(keyascii);
                    switch (key)
                    {
                        // Codes 76 and 82 return false here without any other check.
                        case 76:
                        case 82:
                            return false;
                        case 8: return true;
                        default:
                            if (key >= (int)'0' & key <= (int)'9')
                            {
                                switch (ctrl.GetType().ToString())
                                {
                                    case "System.Windows.Controls.TextBox":
                                        ss = ((System.Windows.Controls.TextBox)ctrl).SelectionStart;
                                        p = ((System.Windows.Controls.TextBox)ctrl).Text.Trim();
                                        break;
                                }
                                if (ss == 2 || ss == 5)
                                {
                                    p = p + "/";
                                    ((System.Windows.Controls.TextBox)ctrl).Text = p.Trim();
                                    ((System.Windows.Controls.TextBox)ctrl).SelectionStart = ss + 1;
                                    // After inserting the slash, the length and parse checks below
                                    // are skipped for this key.
                                    return false;
                                }
                                // p does not yet include the key being typed; once it holds at
                                // least eight characters it is parsed, and a parse failure shows a
                                // message and clears the box, with true returned either way.
                                if (p.Trim().Length >= 8)
                                {
                                    try
                                    {
                                        DateTime fecha = DateTime.Parse(p.Trim());
                                    }
                                    catch
                                    {
                                        MessageBox.Show("Fecha no válida");
                                        ((System.Windows.Controls.TextBox)ctrl).Text = "";
                                        ((System.Windows.Controls.TextBox)ctrl).SelectionStart = 0;
                                    }

                                    return true;
                                }
                                return false;
                            }
                            // Non-digit keys: beeps when the text, less any selected part that
                            // typing would replace, already fills lgth, and returns true in every
                            // case.
                            lg = ((System.Windows.Controls.TextBox)ctrl).Text.Trim().Length;
                            sl = ((System.Windows.Controls.TextBox)ctrl).SelectionLength;
                            if (lg - sl >= lgth)
                            {
                                System.Console.Beep();
                            }
                            return true;
                    }
                case 0: //Alfanumerico
                    key = Strings.Asc(keyascii);
                    switch (key)
                    {
                        case 8:
                        case 76:
                        case 82:
                            return false;
                        default:
                            p = ((System.Windows.Controls.TextBox)ctrl).Text;
                            lg = ((System.Windows.Controls.TextBox)ctrl).Text.Trim().Length;
                            sl = ((System.Windows.Controls.TextBox)ctrl).SelectionLength;
                            // Example: with lgth 10, ten characters and no selection beep and
                            // return true, while three selected characters leave 7 and return
                            // false.
                            if (lg - sl >= lgth)
                            {
                                System.Console.Beep();
                                return true;
                            }
                            return false;
                    }
            }
            return false;
        }
    }
}
