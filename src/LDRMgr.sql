-- LDRMgr: the tables that the rules manager and its components use (PostgreSQL).
CREATE TABLE IF NOT EXISTS REM_REGRA (
    regCodRegra     VARCHAR(8)  NOT NULL PRIMARY KEY,
    regDenominacao  VARCHAR(32),
    regTipo         SMALLINT    NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS REM_REGRA_FONTE (
    regCodRegra     VARCHAR(8)  NOT NULL PRIMARY KEY REFERENCES REM_REGRA (regCodRegra) ON DELETE CASCADE,
    regHeader       TEXT,
    regFonte        TEXT,
    regObjeto       TEXT
);

-- Rules of the earlier version, converted once by R_fConverteADO.
CREATE TABLE IF NOT EXISTS REGRAS (
    regCodRegra     VARCHAR(8)  NOT NULL PRIMARY KEY,
    regDenominacao  VARCHAR(32),
    regTextoFonte   TEXT
);

CREATE TABLE IF NOT EXISTS RUBRICA (
    rubCodEmpresa    VARCHAR(3)  NOT NULL,
    rubCodigoRubrica VARCHAR(8)  NOT NULL,
    rubDenominacao   VARCHAR(40),
    rubHabilitada    SMALLINT,
    PRIMARY KEY (rubCodEmpresa, rubCodigoRubrica)
);

CREATE TABLE IF NOT EXISTS REGINTERNO (
    rgiCodigo       VARCHAR(8)  NOT NULL PRIMARY KEY,
    rgiDescricao    VARCHAR(60),
    rgiTipoDado     SMALLINT
);

CREATE TABLE IF NOT EXISTS TABELA_HEADER (
    tabCodEmpresa   VARCHAR(3)  NOT NULL,
    tabCodTabela    VARCHAR(8)  NOT NULL,
    tabDenominacao  VARCHAR(40),
    PRIMARY KEY (tabCodEmpresa, tabCodTabela)
);

-- Audit trail written by oAudit.CR_Registra.
CREATE TABLE IF NOT EXISTS AUDITORIA (
    audData         TIMESTAMP   NOT NULL,
    audUsuario      VARCHAR(20),
    audCodEmpresa   VARCHAR(3),
    audTexto        VARCHAR(255)
);

-- Users and their privileges per module, read by the sign-in stand-ins (CRLgnMgr80, CRSegMgr80).
CREATE TABLE IF NOT EXISTS SEG_USUARIO (
    susCodUsuario       VARCHAR(20) NOT NULL PRIMARY KEY,
    susSenha            VARCHAR(20),
    susNivel            SMALLINT    NOT NULL DEFAULT 1,
    susNomeNivel        VARCHAR(30),
    susPrivilegioNivel  VARCHAR(20)
);

CREATE TABLE IF NOT EXISTS SEG_PRIVILEGIO (
    spvCodUsuario   VARCHAR(20) NOT NULL,
    spvNroModulo    SMALLINT    NOT NULL,
    spvPrivilegio   VARCHAR(20),
    PRIMARY KEY (spvCodUsuario, spvNroModulo)
);

-- The first user, with every privilege in the rules manager (module 76).
INSERT INTO SEG_USUARIO (susCodUsuario, susSenha, susNivel, susNomeNivel, susPrivilegioNivel)
    VALUES ('ADMIN', 'admin', 1, 'Administrador', 'SSSS') ON CONFLICT DO NOTHING;
INSERT INTO SEG_PRIVILEGIO (spvCodUsuario, spvNroModulo, spvPrivilegio)
    VALUES ('ADMIN', 76, 'SSSS') ON CONFLICT DO NOTHING;
