using System;
using System.Collections.Generic;
using Microsoft.VisualBasic;

namespace JalviRen
{
    /// <summary>
    /// Values the pages of TorreVio hand to each other (the voucher that Cortes opens in
    /// EditCorte, the rows that Exportar shows in Informe) and the week and code rules they share.
    /// The grower code and the picked code of Visualiza go through GBPR (GB.cs).
    /// </summary>
    class GBpr
    {
        static public string NumerodeVale { get; set; } = "";

        static public List<InformeValores> ListInforme { get; } = new List<InformeValores>();

        /// <summary>
        /// Completes a code to longitud characters with zeros between a head and the typed part.
        /// "12.5" at 10 gives "1200000005" (the part before the dot is the head); "123" with head
        /// "44" gives "4400000123". A code that already fills the width comes back as typed, and
        /// an empty code stays empty.
        /// </summary>
        static public string SetCompletaCodigo(int longitud, string cabecera, string codigo)
        {
            if (string.IsNullOrEmpty(codigo)) return "";

            string cabeza = cabecera ?? "";
            string resto = codigo;
            int punto = codigo.IndexOf('.');
            if (punto >= 0)
            {
                cabeza = codigo.Substring(0, punto);
                resto = codigo.Substring(punto + 1);
            }

            int ceros = longitud - (cabeza.Length + resto.Length);
            if (ceros <= 0) return codigo;
            return cabeza + new string('0', ceros) + resto;
        }

        /// <summary>
        /// Week of the year as in Spain (ISO 8601): weeks start on Monday and week 1 holds the
        /// year's first Thursday, so 1 January 2021 is in week 53 of 2020.
        /// </summary>
        static public int GetSemanadelYear(int dia, int mes, int ano)
        {
            var fecha = new DateTime(ano, mes, dia);
            int diaSemana = fecha.DayOfWeek == DayOfWeek.Sunday ? 7 : (int)fecha.DayOfWeek;
            var jueves = fecha.AddDays(4 - diaSemana);
            return (jueves.DayOfYear - 1) / 7 + 1;
        }

        /// <summary>
        /// Last day (Sunday) of the ISO week semana of ano. Precios shows the three days before
        /// it, so the calendar lands inside the week asked for.
        /// </summary>
        static public DateTime GetFechadeSemana(int ano, int semana)
        {
            var cuatroEnero = new DateTime(ano, 1, 4);
            int diaSemana = cuatroEnero.DayOfWeek == DayOfWeek.Sunday ? 7 : (int)cuatroEnero.DayOfWeek;
            return cuatroEnero.AddDays(7 - diaSemana + (semana - 1) * 7);
        }
    }

    /// <summary>One line of the export report: member code, name, buyer code and kilos.</summary>
    class InformeValores
    {
        public string col1 { get; set; }
        public string col2 { get; set; }
        public string col3 { get; set; }
        public string col4 { get; set; }
    }
}
