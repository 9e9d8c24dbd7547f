// Build step of the Jet OLE DB stand-in (stubs/OleDb), run by Directory.Build.targets:
//   rewrite <assembly> <JetOleDb.dll> <reference folder>...
//     points the assembly's System.Data.OleDb type references (System.Data) at the stand-in and
//     fails when a member the assembly uses has no public match there; running it again changes
//     nothing.
//   createdb <file.sql> <file.mdb>
//     writes a database file from Jet SQL text (one statement per ';'), through the stand-in.
extern alias jet;
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using Mono.Cecil;
using JetConnection = jet::System.Data.OleDb.OleDbConnection;
using JetCommand = jet::System.Data.OleDb.OleDbCommand;

static class Program
{
    const string Ns = "System.Data.OleDb";

    static int Main(string[] args)
    {
        try
        {
            if (args.Length >= 3 && args[0] == "rewrite") return Rewrite(args[1], args[2], args.Skip(3));
            if (args.Length == 3 && args[0] == "createdb") return CreateDb(args[1], args[2]);
            Console.Error.WriteLine("usage: JetOleDbPlugIn rewrite <assembly> <JetOleDb.dll> [<folder>...] | createdb <file.sql> <file.mdb>");
            return 2;
        }
        catch (Exception e)
        {
            Console.Error.WriteLine("error JETOLEDB: " + e.Message);
            return 1;
        }
    }

    static int Rewrite(string path, string standInPath, IEnumerable<string> folders)
    {
        var resolver = new DefaultAssemblyResolver();
        foreach (var d in new[] { Path.GetDirectoryName(Path.GetFullPath(path)), Path.GetDirectoryName(Path.GetFullPath(standInPath)) }.Concat(folders).Distinct())
            if (Directory.Exists(d)) resolver.AddSearchDirectory(d);
        bool symbols = File.Exists(Path.ChangeExtension(path, ".pdb"));
        var module = ModuleDefinition.ReadModule(path, new ReaderParameters { AssemblyResolver = resolver, InMemory = true, ReadSymbols = symbols });
        var standIn = ModuleDefinition.ReadModule(standInPath, new ReaderParameters { AssemblyResolver = resolver });
        string standInName = standIn.Assembly.Name.Name;

        bool changed = false;
        AssemblyNameReference target = module.AssemblyReferences.FirstOrDefault(a => a.Name == standInName);
        foreach (TypeReference t in module.GetTypeReferences())
        {
            TypeReference outer = t;
            while (outer.DeclaringType != null) outer = outer.DeclaringType;
            var scope = outer.Scope as AssemblyNameReference;
            if (outer.Namespace != Ns || scope == null || scope.Name != "System.Data") continue;
            if (target == null)
            {
                target = new AssemblyNameReference(standInName, standIn.Assembly.Name.Version);
                module.AssemblyReferences.Add(target);
            }
            t.Scope = target;
            changed = true;
        }

        var missing = new List<string>();
        if (target != null)
        {
            foreach (TypeReference t in module.GetTypeReferences())
                if (t.Scope == target && Find(standIn, t) == null) missing.Add(t.FullName);
            foreach (MemberReference m in module.GetMemberReferences())
            {
                TypeReference owner = m.DeclaringType is GenericInstanceType ? ((GenericInstanceType)m.DeclaringType).ElementType : m.DeclaringType;
                if (owner is TypeSpecification || owner.Scope != target) continue;
                TypeDefinition def = Find(standIn, owner);
                if (def != null && !HasMember(def, m)) missing.Add(m.FullName);
            }
        }
        if (missing.Count > 0)
        {
            foreach (string m in missing.Distinct()) Console.Error.WriteLine("error JETOLEDB: " + Path.GetFileName(path) + " uses " + m + ", which " + standInName + " does not define");
            return 1;
        }
        if (changed)
        {
            module.Write(path, new WriterParameters { WriteSymbols = symbols, DeterministicMvid = true });
            Console.WriteLine("JetOleDbPlugIn: " + Path.GetFileName(path) + " now uses " + standInName + " for " + Ns);
        }
        return 0;
    }

    static TypeDefinition Find(ModuleDefinition standIn, TypeReference t)
    {
        if (t.DeclaringType != null)
        {
            TypeDefinition outer = Find(standIn, t.DeclaringType);
            return outer == null ? null : outer.NestedTypes.FirstOrDefault(n => n.Name == t.Name);
        }
        return standIn.GetType(t.Namespace, t.Name);
    }

    // The member as the runtime finds it: on the type or a base type, public (or protected), with
    // the same name and signature.
    static bool HasMember(TypeDefinition def, MemberReference m)
    {
        for (TypeDefinition type = def; type != null; type = type.BaseType == null ? null : type.BaseType.Resolve())
        {
            var field = m as FieldReference;
            if (field != null && type.Fields.Any(f => f.Name == field.Name && (f.IsPublic || f.IsFamily) && f.FieldType.FullName == field.FieldType.FullName))
                return true;
            var method = m as MethodReference;
            if (method != null && type.Methods.Any(d => d.Name == method.Name && (d.IsPublic || d.IsFamily) && Same(d, method)))
                return true;
            if (method != null && method.Name == ".ctor") return false;
        }
        return false;
    }

    static bool Same(MethodDefinition d, MethodReference r)
    {
        if (d.HasThis != r.HasThis || d.GenericParameters.Count != r.GenericParameters.Count || d.Parameters.Count != r.Parameters.Count) return false;
        if (d.ReturnType.FullName != r.ReturnType.FullName) return false;
        for (int i = 0; i < d.Parameters.Count; i++)
            if (d.Parameters[i].ParameterType.FullName != r.Parameters[i].ParameterType.FullName) return false;
        return true;
    }

    static int CreateDb(string sqlPath, string mdbPath)
    {
        string temp = mdbPath + ".tmp";
        File.WriteAllBytes(temp, new byte[0]);
        try
        {
            using (var connection = new JetConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + Path.GetFullPath(temp)))
            {
                connection.Open();
                foreach (string statement in Statements(File.ReadAllText(sqlPath, Encoding.UTF8)))
                    using (var command = new JetCommand(statement, connection))
                    {
                        try { command.ExecuteNonQuery(); }
                        catch (Exception e) { throw new Exception(sqlPath + ": " + e.Message + " in: " + statement); }
                    }
            }
            File.Delete(mdbPath);
            File.Move(temp, mdbPath);
        }
        finally { File.Delete(temp); }
        Console.WriteLine("JetOleDbPlugIn: wrote " + mdbPath);
        return 0;
    }

    // Statements end with ';' outside quotes; lines starting with "--" are comments.
    static IEnumerable<string> Statements(string text)
    {
        var sb = new StringBuilder();
        bool quoted = false;
        foreach (string line in text.Split('\n'))
        {
            if (!quoted && line.TrimStart().StartsWith("--")) continue;
            foreach (char c in line + "\n")
            {
                if (c == '\'') quoted = !quoted;
                if (c == ';' && !quoted)
                {
                    if (sb.ToString().Trim().Length > 0) yield return sb.ToString().Trim();
                    sb.Clear();
                }
                else sb.Append(c);
            }
        }
        if (sb.ToString().Trim().Length > 0) yield return sb.ToString().Trim();
    }
}
