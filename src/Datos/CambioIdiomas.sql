-- Schema and seed data of the program's databases. The build turns this file into the SQLite
-- files basgral.mdb and CambioIdiomas.mdb (the main database) in the output folder.

-- Disk and processor of this installation (basgral.mdb).
CREATE TABLE PROGRAMAS (PR_Disco char, PR_Procesador char);
INSERT INTO PROGRAMAS VALUES ('C', '01');

-- The languages listed by frm_Idiomas; Imagen is a file under Imagenes.
CREATE TABLE Idioma_desc (Descripcion char, Imagen char);
INSERT INTO Idioma_desc VALUES ('Ingles.mdb', 'ingles.png'), ('Frances.mdb', 'frances.png'), ('Aleman.mdb', NULL);

-- The language chosen by each user and program, and by the master of form translations.
CREATE TABLE USUARIOS_PROGRAMAS (ID_UP counter, UP_Codigo int, UP_Usuario int, UP_Programa char, UP_Idioma char);
INSERT INTO USUARIOS_PROGRAMAS (UP_Codigo, UP_Usuario, UP_Programa, UP_Idioma) VALUES (1, 1, 'CambioIdiomas', '');
CREATE TABLE Sys_Frm_Idiomas_Maestro (SIM_Idioma char);
INSERT INTO Sys_Frm_Idiomas_Maestro VALUES ('');

-- The program's messages and their translation; an empty or null Traduccion is untranslated.
CREATE TABLE MensajesTraducidos (Identificador integer PRIMARY KEY, Caption char, Traduccion char);
INSERT INTO MensajesTraducidos (Caption, Traduccion) VALUES
 ('Aceptar', 'Accept'), ('Cancelar', 'Cancel'), ('Salir', 'Exit'), ('Ayuda', 'Help'),
 ('Buscar', NULL), ('Guardar', ''), ('Idioma', NULL), ('Traducción', NULL);
CREATE VIEW MensajesSinTraducir AS
 SELECT * FROM MensajesTraducidos WHERE Traduccion IS NULL OR Traduccion = '';

-- Texts of the program by key.
CREATE TABLE idioma_lgc_comercio (clave char, traduccion char);
INSERT INTO idioma_lgc_comercio VALUES ('Helpfiles', 'Los archivos de ayuda están en la carpeta Ayuda.');

-- The tables of a database as Jet's sysObjects lists them, user tables with type 'U'.
CREATE VIEW sysObjects AS SELECT name, 'U' AS type FROM sqlite_master WHERE type = 'table';
