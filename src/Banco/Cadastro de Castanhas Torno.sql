-- Banco/Cadastro de Castanhas Torno.accdb: os registros do torno.
CREATE TABLE Torno (
    [Código] INTEGER PRIMARY KEY AUTOINCREMENT,
    Item TEXT,
    OP TEXT,
    [Ø] TEXT,
    Pega TEXT,
    [PRESSAO PLACA] TEXT,
    [RPM MÁX] TEXT,
    PESO TEXT,
    [Nº MAQ] TEXT,
    ESPECIAL TEXT,
    COMPONENTES TEXT,
    PONTO TEXT,
    [PRESSAO PONTO] TEXT,
    DATA TEXT,
    RESP TEXT,
    OBS TEXT,
    MAQ TEXT,
    [COD NORMELIN] TEXT
);
