-- The Preferences page's database, its owner and its tables. As PostgreSQL's superuser:
--   su postgres -c 'psql -q -v ON_ERROR_STOP=1' < src/App_Data/schema.sql
SELECT 'CREATE ROLE prefs LOGIN PASSWORD ''prefs''' WHERE NOT EXISTS (SELECT FROM pg_roles WHERE rolname = 'prefs')\gexec
SELECT 'CREATE DATABASE prefs OWNER prefs' WHERE NOT EXISTS (SELECT FROM pg_database WHERE datname = 'prefs')\gexec
\connect prefs
SET ROLE prefs;
SET client_min_messages = warning;

CREATE TABLE IF NOT EXISTS UserPreferences (
    UserID varchar(255) PRIMARY KEY,
    PasswordVisible boolean NOT NULL,
    AutoGeneratePassword boolean NOT NULL,
    EnableSearchStickiness boolean NOT NULL,
    ShowActionsToolbar boolean NOT NULL,
    SortPasswordListGrids varchar(50) NOT NULL,
    SortHomeFolderGrids varchar(50) NOT NULL,
    DefaultPasswordListTemplate varchar(50) NOT NULL,
    DefaultPasswordListTemplatePermissions varchar(50) NOT NULL,
    Locale varchar(20) NOT NULL,
    ColorTheme varchar(20) NOT NULL,
    ColorPalette varchar(20),
    BEAutoLogoutAfterClose boolean NOT NULL,
    BEAutoLogoutIdle integer NOT NULL
);

CREATE TABLE IF NOT EXISTS IgnoredURLs (
    SettingID smallserial PRIMARY KEY,
    UserID varchar(255) NOT NULL,
    URL varchar(1000) NOT NULL
);
