// Stand-in for the J# runtime (vjslib.dll, Visual J# redistributable): java.io.File as DRADENOR
// calls it.
namespace java.io
{
    public class File
    {
        private readonly string _putanja;

        public File(string path)
        {
            if (path == null)
            {
                throw new System.NullReferenceException();
            }

            _putanja = path;
        }

        public File(File parent, string child)
        {
            if (child == null)
            {
                throw new System.NullReferenceException();
            }

            // Path.Combine lets a rooted child replace the parent, whereas java.io.File joins even
            // an absolute child onto the parent; the path is also kept as given, without the
            // normalising java.io.File applies.
            _putanja = parent == null ? child : System.IO.Path.Combine(parent._putanja, child);
        }

        public bool isDirectory()
        {
            return System.IO.Directory.Exists(_putanja);
        }

        public string[] list()
        {
            if (!isDirectory())
            {
                return null;
            }

            string[] stavke = System.IO.Directory.GetFileSystemEntries(_putanja);
            for (int i = 0; i < stavke.Length; i++)
            {
                stavke[i] = System.IO.Path.GetFileName(stavke[i]);
            }

            return stavke;
        }

        public bool delete()
        {
            try
            {
                if (System.IO.Directory.Exists(_putanja))
                {
                    System.IO.Directory.Delete(_putanja, false);
                    return true;
                }

                if (System.IO.File.Exists(_putanja))
                {
                    System.IO.File.Delete(_putanja);
                    return true;
                }
            }
            catch (System.IO.IOException)
            {
            }
            catch (System.UnauthorizedAccessException)
            {
            }

            return false;
        }

        public override string ToString()
        {
            return _putanja;
        }
    }
}
