using JalviRen;
using Xunit;

namespace WebUsuario.Tests {
    // The stored password rule of JalviRen.GBbas: the web users (webus), the EvnoMex users (litus)
    // keep "pass"/"clave" as a 2-digit key followed by each ASCII code plus the key, 3 digits each.
    public class PasswordTests {
        [Fact]
        public void SavedPasswordReadsBackAsTyped() {
            string guardado = GBbas.PasstoPass("Clave_2024");
            Assert.Equal("Clave_2024", GBbas.PassToText(guardado));
        }

        [Fact]
        public void StoredFormIsKeyThenThreeDigitsPerCharacter() {
            string guardado = GBbas.PasstoPass("AB");
            Assert.Equal(2 + 3 * 2, guardado.Length);
            int key = int.Parse(guardado.Substring(0, 2));
            Assert.Equal((65 + key).ToString("000"), guardado.Substring(2, 3));
            Assert.Equal((66 + key).ToString("000"), guardado.Substring(5, 3));
        }

        [Fact]
        public void StoredValueWrittenElsewhereDecodes() {
            Assert.Equal("AB", GBbas.PassToText("05070071"));
        }

        [Theory]
        [InlineData(null)]
        [InlineData("")]
        [InlineData("42")]
        public void EmptyOrKeyOnlyGivesEmptyPassword(string guardado) {
            Assert.Equal("", GBbas.PassToText(guardado));
        }

        [Fact]
        public void EmptyPasswordIsStoredEmpty() {
            Assert.Equal("", GBbas.PasstoPass(""));
            Assert.Equal("", GBbas.PasstoPass(null));
        }
    }
}
