-- Banco/Usuarios.accdb. ativo e administrador: "S" ou "N"; senha: Base64 do SHA-256 da senha.
CREATE TABLE Usuarios (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    login TEXT,
    senha TEXT,
    nome TEXT,
    ativo TEXT,
    administrador TEXT
);
