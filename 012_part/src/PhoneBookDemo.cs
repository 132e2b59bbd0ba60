/// <summary>
/// Keeps name and number pairs in an untyped ArrayList inside DenwaList. Main fills the list with
/// three entries, enumerates it to print each as name and number, reports the count, then waits for
/// a line of input.
/// </summary>
public class DenwaCho {
  public string name;
  public string number;

  public DenwaCho(string name, string number) {
    this.name = name;
    this.number = number;
  }

  public DenwaCho() {
  }
}

public class DenwaList : System.Collections.IEnumerable {
  private System.Collections.ArrayList col;

  public DenwaList() => col = new System.Collections.ArrayList();

  public void AddDenwa(DenwaCho den) => col.Add(den);

  /// <summary>
  /// An index outside 0..DenwaCount-1 makes ArrayList throw ArgumentOutOfRangeException.
  /// </summary>
  public DenwaCho GetDenwa(int index) => (DenwaCho)col[index];

  public void DelDenwa(int index) => col.RemoveAt(index);

  public int DenwaCount => col.Count;

  public void ClearDenwa() => col.Clear();
  
  public System.Collections.IEnumerator GetEnumerator() => col.GetEnumerator();
  
}

class PhoneBookDemo
{
    static void Main(string[] args)
    {
        DenwaList denwas = new DenwaList();
        denwas.AddDenwa(new DenwaCho("見本太郎","11-1111-1111"));
        denwas.AddDenwa(new DenwaCho("見本次郎","22-2222-2222"));
        denwas.AddDenwa(new DenwaCho("見本花子","33-3333-3333"));

        // foreach works because DenwaList implements IEnumerable, and each element is cast to
        // DenwaCho as it is read.
        foreach( DenwaCho den in denwas ){
            System.Console.WriteLine(den.name+"："+den.number);
        }

        System.Console.WriteLine(denwas.DenwaCount+"件のオブジェクトがあります。");

        System.Console.ReadLine();
    }
}
