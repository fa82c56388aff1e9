-- Schema of MeineDatenbank on PostgreSQL, standing in for SQL Server; names unquoted, as the program's SQL uses them.
CREATE SCHEMA IF NOT EXISTS dbo;
CREATE TABLE IF NOT EXISTS dbo.Angestellten (
    Id serial PRIMARY KEY,
    Vorname varchar(50),
    Nachname varchar(50),
    Telefonnummer varchar(50)
);
