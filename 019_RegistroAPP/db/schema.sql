-- Tablas de licencias Android que RegistroAPP lee y escribe (MainWindow.xaml.cs).
CREATE TABLE IF NOT EXISTS licencias_droid (
  licenciaERP   VARCHAR(20)  NOT NULL,
  nombreEmpresa VARCHAR(100) NOT NULL DEFAULT '',
  numlicencias  INT          NOT NULL DEFAULT 0,
  KEY (licenciaERP)
);

CREATE TABLE IF NOT EXISTS dispositivos_droid (
  licenciaERP     VARCHAR(20)  NOT NULL,
  dispositivo     VARCHAR(100) NOT NULL,
  fechaActivacion VARCHAR(20)  NOT NULL DEFAULT '',
  modelo          VARCHAR(100) NOT NULL DEFAULT '',
  versionsOS      VARCHAR(50)  NOT NULL DEFAULT '',
  KEY (licenciaERP, dispositivo)
);
