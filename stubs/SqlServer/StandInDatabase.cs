// SQL Server stand-in: the "createdb" command. It drops and creates a PostgreSQL database,
// installs the few functions, operators and views through which PostgreSQL answers the
// T-SQL forms that can't be rewritten from the text alone, and runs the database scripts
// (SQL Server's dialect, batches split by GO) through the same rewriter the provider uses.
//   mono SqlServerStandIn.exe createdb <database> <script.sql> [<script.sql> ...]
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using Npgsql;

namespace SqlServerStandIn
{
    public static class StandInDatabase
    {
        const string Server = "Host=127.0.0.1;Port=5432;Username=postgres;Password=postgres;Pooling=false";

        // SQL Server's answers that PostgreSQL gives only with these:
        //  text + text concatenates; text compared with a number converts the text (as SQL Server does); a number LIKE a pattern compares its text (digits, 0/1, date); bit compared with or set from 0/1; ROUND(x, n[, truncate]) on
        //  float; LEFT/RIGHT of a number; a datetime difference converted to float gives days; INFORMATION_SCHEMA keeps the
        //  names as the scripts wrote them and SQL Server's type names.
        //  A bit is a number where it meets one (a UNION with 0, an amount times a bit), as on SQL Server.
        const string Compat = @"
CREATE FUNCTION standin_textcat(text, text) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT $1 || $2';
CREATE OPERATOR + (LEFTARG = text, RIGHTARG = text, FUNCTION = standin_textcat);
CREATE FUNCTION standin_booleq(boolean, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1::integer = $2';
CREATE FUNCTION standin_intbooleq(integer, boolean) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1 = $2::integer';
CREATE FUNCTION standin_boolne(boolean, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1::integer <> $2';
CREATE FUNCTION standin_intboolne(integer, boolean) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1 <> $2::integer';
CREATE OPERATOR = (LEFTARG = boolean, RIGHTARG = integer, FUNCTION = standin_booleq, COMMUTATOR = =);
CREATE OPERATOR = (LEFTARG = integer, RIGHTARG = boolean, FUNCTION = standin_intbooleq, COMMUTATOR = =);
CREATE OPERATOR <> (LEFTARG = boolean, RIGHTARG = integer, FUNCTION = standin_boolne, COMMUTATOR = <>);
CREATE OPERATOR <> (LEFTARG = integer, RIGHTARG = boolean, FUNCTION = standin_intboolne, COMMUTATOR = <>);
CREATE FUNCTION standin_textinteq(text, bigint) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1::bigint = $2';
CREATE FUNCTION standin_inttexteq(bigint, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1 = $2::bigint';
CREATE OPERATOR = (LEFTARG = text, RIGHTARG = bigint, FUNCTION = standin_textinteq, COMMUTATOR = =);
CREATE OPERATOR = (LEFTARG = bigint, RIGHTARG = text, FUNCTION = standin_inttexteq, COMMUTATOR = =);
CREATE FUNCTION standin_textint4eq(text, integer) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1::bigint = $2';
CREATE FUNCTION standin_int4texteq(integer, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1 = $2::bigint';
CREATE OPERATOR = (LEFTARG = text, RIGHTARG = integer, FUNCTION = standin_textint4eq, COMMUTATOR = =);
CREATE OPERATOR = (LEFTARG = integer, RIGHTARG = text, FUNCTION = standin_int4texteq, COMMUTATOR = =);
CREATE FUNCTION standin_numlike(numeric, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1::text ILIKE $2';
CREATE FUNCTION standin_numnotlike(numeric, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1::text NOT ILIKE $2';
CREATE OPERATOR ~~* (LEFTARG = numeric, RIGHTARG = text, FUNCTION = standin_numlike);
CREATE OPERATOR !~~* (LEFTARG = numeric, RIGHTARG = text, FUNCTION = standin_numnotlike);
CREATE FUNCTION standin_boollike(boolean, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1::integer::text ILIKE $2';
CREATE OPERATOR ~~* (LEFTARG = boolean, RIGHTARG = text, FUNCTION = standin_boollike);
CREATE FUNCTION standin_fechalike(timestamp, text) RETURNS boolean LANGUAGE sql IMMUTABLE AS 'SELECT $1::text ILIKE $2';
CREATE OPERATOR ~~* (LEFTARG = timestamp, RIGHTARG = text, FUNCTION = standin_fechalike);
UPDATE pg_cast SET castcontext = 'a' WHERE castsource = 'integer'::regtype AND casttarget = 'boolean'::regtype;
UPDATE pg_cast SET castcontext = 'i' WHERE castsource = 'boolean'::regtype AND casttarget = 'integer'::regtype;
UPDATE pg_type SET typcategory = 'N', typispreferred = false WHERE oid = 'boolean'::regtype;
CREATE FUNCTION standin_numbitmul(numeric, boolean) RETURNS numeric LANGUAGE sql IMMUTABLE AS 'SELECT $1 * $2::integer';
CREATE OPERATOR * (LEFTARG = numeric, RIGHTARG = boolean, FUNCTION = standin_numbitmul);
CREATE FUNCTION round(double precision, integer) RETURNS double precision LANGUAGE sql IMMUTABLE AS 'SELECT round($1::numeric, $2)::double precision';
CREATE FUNCTION round(double precision, integer, integer) RETURNS double precision LANGUAGE sql IMMUTABLE
  AS 'SELECT (CASE WHEN $3 = 0 THEN round($1::numeric, $2) ELSE trunc($1::numeric, $2) END)::double precision';
CREATE FUNCTION round(numeric, integer, integer) RETURNS numeric LANGUAGE sql IMMUTABLE
  AS 'SELECT CASE WHEN $3 = 0 THEN round($1, $2) ELSE trunc($1, $2) END';
CREATE FUNCTION ""right""(bigint, integer) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT pg_catalog.""right""($1::text, $2)';
CREATE FUNCTION ""left""(bigint, integer) RETURNS text LANGUAGE sql IMMUTABLE AS 'SELECT pg_catalog.""left""($1::text, $2)';
CREATE FUNCTION standin_interval_days(interval) RETURNS double precision LANGUAGE sql IMMUTABLE AS 'SELECT extract(epoch FROM $1) / 86400';
CREATE CAST (interval AS double precision) WITH FUNCTION standin_interval_days(interval);
CREATE TABLE standin_nombres (nombre varchar(128) NOT NULL);
CREATE UNIQUE INDEX standin_nombres_lower ON standin_nombres (lower(nombre));
CREATE SCHEMA standin_information_schema;
CREATE FUNCTION standin_information_schema.nombre(text) RETURNS text LANGUAGE sql STABLE
  AS 'SELECT COALESCE((SELECT nombre FROM public.standin_nombres WHERE lower(nombre) = $1), $1)';
CREATE VIEW standin_information_schema.tables AS
  SELECT table_catalog, 'dbo'::text AS table_schema, standin_information_schema.nombre(table_name) AS table_name,
         CASE table_type WHEN 'BASE TABLE' THEN 'BASE TABLE' ELSE table_type END AS table_type
    FROM information_schema.tables WHERE table_schema = 'public' AND table_name NOT LIKE 'standin%';
CREATE VIEW standin_information_schema.columns AS
  SELECT table_catalog, 'dbo'::text AS table_schema, standin_information_schema.nombre(table_name) AS table_name,
         standin_information_schema.nombre(column_name) AS column_name, ordinal_position, column_default, is_nullable,
         CASE data_type WHEN 'character varying' THEN 'varchar' WHEN 'character' THEN 'char' WHEN 'integer' THEN 'int'
              WHEN 'boolean' THEN 'bit' WHEN 'timestamp without time zone' THEN 'datetime' WHEN 'numeric' THEN 'decimal'
              WHEN 'double precision' THEN 'float' WHEN 'bytea' THEN 'varbinary' ELSE data_type END AS data_type,
         CASE WHEN data_type IN ('character varying', 'text', 'bytea') AND character_maximum_length IS NULL THEN -1
              ELSE character_maximum_length END AS character_maximum_length,
         numeric_precision, numeric_scale
    FROM information_schema.columns WHERE table_schema = 'public' AND table_name NOT LIKE 'standin%';
CREATE VIEW standin_information_schema.table_constraints AS
  SELECT constraint_catalog, 'dbo'::text AS constraint_schema, constraint_name, table_catalog, 'dbo'::text AS table_schema,
         standin_information_schema.nombre(table_name) AS table_name, constraint_type
    FROM information_schema.table_constraints WHERE table_schema = 'public';
CREATE VIEW standin_information_schema.constraint_column_usage AS
  SELECT table_catalog, 'dbo'::text AS table_schema, standin_information_schema.nombre(table_name) AS table_name,
         standin_information_schema.nombre(column_name) AS column_name, constraint_catalog, 'dbo'::text AS constraint_schema, constraint_name
    FROM information_schema.constraint_column_usage WHERE table_schema = 'public';
CREATE VIEW standin_information_schema.key_column_usage AS
  SELECT constraint_catalog, 'dbo'::text AS constraint_schema, constraint_name, table_catalog, 'dbo'::text AS table_schema,
         standin_information_schema.nombre(table_name) AS table_name, standin_information_schema.nombre(column_name) AS column_name, ordinal_position
    FROM information_schema.key_column_usage WHERE table_schema = 'public';
";

        public static int Main(string[] args)
        {
            if (args.Length >= 2 && args[0] == "createdb")
            {
                try
                {
                    CreateDatabase(args[1], args.Skip(2).ToArray());
                    Console.WriteLine("createdb: database " + args[1].ToLowerInvariant() + " ready");
                    return 0;
                }
                catch (Exception ex)
                {
                    Console.Error.WriteLine("createdb: " + ex.Message);
                    return 1;
                }
            }
            Console.Error.WriteLine("usage: SqlServerStandIn.exe createdb <database> <script.sql> [<script.sql> ...]");
            return 2;
        }

        public static void CreateDatabase(string database, params string[] scripts)
        {
            // The name is lowercased and must be letters, digits and underscores that start with a
            // letter or underscore, unlike SQL Server, which keeps a database name's case as
            // created; "Sales2" becomes database sales2, and a name such as "My-DB" is refused.
            string db = database.ToLowerInvariant();
            if (!Regex.IsMatch(db, "^[a-z_][a-z0-9_]*$")) throw new ArgumentException("invalid database name: " + database);
            using (var c = new NpgsqlConnection(Server + ";Database=postgres"))
            {
                c.Open();
                using (var cmd = new NpgsqlCommand("DROP DATABASE IF EXISTS " + db + " WITH (FORCE)", c)) cmd.ExecuteNonQuery();
                using (var cmd = new NpgsqlCommand("CREATE DATABASE " + db + " ENCODING 'UTF8' TEMPLATE template0", c)) cmd.ExecuteNonQuery();
            }
            using (var c = new NpgsqlConnection(Server + ";Database=" + db))
            {
                c.Open();
                using (var cmd = new NpgsqlCommand(Compat, c)) cmd.ExecuteNonQuery();
                foreach (string script in scripts)
                    RunScript(c, File.ReadAllText(script), Path.GetFileName(script));
            }
        }

        static void RunScript(NpgsqlConnection c, string text, string file)
        {
            // A batch ends at a line holding only GO, with an optional semicolon; unlike sqlcmd, a
            // repeat count after GO (as in "GO 5") is not read as one, so such a line stays inside
            // the batch.
            var batches = Regex.Split(text, @"^\s*GO\s*;?\s*$", RegexOptions.Multiline | RegexOptions.IgnoreCase);
            var tables = new List<CreatedTable>();
            foreach (string batch in batches)
            {
                if (string.IsNullOrWhiteSpace(Regex.Replace(batch, @"--[^\n]*", ""))) continue;
                var created = new List<CreatedTable>();
                string sql = TSqlRewriter.Rewrite(batch, created);
                try
                {
                    using (var cmd = new NpgsqlCommand(sql, c)) cmd.ExecuteNonQuery();
                }
                catch (PostgresException ex)
                {
                    throw new InvalidOperationException(file + ": " + ex.MessageText + "\n" + sql, ex);
                }
                foreach (var t in created)
                {
                    tables.Add(t);
                    foreach (string name in new[] { t.Name }.Concat(t.Columns))
                        using (var cmd = new NpgsqlCommand("INSERT INTO standin_nombres (nombre) VALUES (@n) ON CONFLICT DO NOTHING", c))
                        {
                            cmd.Parameters.AddWithValue("n", name);
                            cmd.ExecuteNonQuery();
                        }
                }
            }
            // Rows inserted with explicit identity values: the next generated value follows them.
            foreach (var t in tables)
                foreach (string col in t.IdentityColumns)
                {
                    string tn = TSqlRewriter.Name(t.Name), cn = TSqlRewriter.Name(col);
                    // SQL Server moves an identity past a larger explicit value as each row goes
                    // in. Here each sequence is set once, after the whole script has run, to the
                    // column's largest value plus one (1 on an empty table). The false flag makes
                    // that exact value the next one handed out.
                    using (var cmd = new NpgsqlCommand("SELECT setval(pg_get_serial_sequence(@t, @c), COALESCE(MAX(" + cn + "), 0) + 1, false) FROM " + tn, c))
                    {
                        cmd.Parameters.AddWithValue("t", tn);
                        cmd.Parameters.AddWithValue("c", col.ToLowerInvariant());
                        cmd.ExecuteNonQuery();
                    }
                }
        }
    }
}
