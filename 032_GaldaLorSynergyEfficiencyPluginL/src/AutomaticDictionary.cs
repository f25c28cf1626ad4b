/*
 * Wraps a Dictionary so that reading a missing key returns a value made by NewValueCreator instead
 * of throwing. KeepNewValues, true by default, decides whether that value is stored. Keys and
 * Values expose the inner dictionary directly, so they list only stored entries.
 */
using System;
using System.Collections.Generic;

namespace GaldaLor.Synergy.EfficiencyPlugin.Logic
{
  /// <summary>
  /// A dictionary that creates, and optionally keeps, a value for any key that is not yet present.
  /// </summary>
  public class AutomaticDictionary<TKey, TValue>
    where TValue : new()
  {
    private Dictionary<TKey, TValue> inner;
    public AutomaticDictionary(Func<TKey,TValue> newValueCreator)
    {
      KeepNewValues = true;
      inner = new Dictionary<TKey, TValue>();
      // With no creator, reference types get new TValue() because their default is null, while
      // value types get default(TValue).
      NewValueCreator = newValueCreator ?? new Func<TKey, TValue>(key => default(TValue) == null ? new TValue() : default(TValue));
    }

    public AutomaticDictionary() : this(null){}

    public Func<TKey,TValue> NewValueCreator { get; set; }
    public bool KeepNewValues { get; set; }

    #region Delegated dictionary members
    public Dictionary<TKey,TValue>.KeyCollection Keys
    {
      get
      {
        return inner.Keys;
      }
    }

    public Dictionary<TKey,TValue>.ValueCollection Values
    {
      get
      {
        return inner.Values;
      }
    }

    public TValue this[TKey key]
    {
      get
      {
        // ReSharper disable PossibleNullReferenceException
        if (inner.ContainsKey(key))
          return inner[key];
        // With KeepNewValues false, every read of a missing key calls the creator again and may
        // return a different instance, and Keys and Values stay unchanged.
        var result = NewValueCreator.Invoke(key);
        if (KeepNewValues)
          inner[key] = result;
        return result;
        // ReSharper restore PossibleNullReferenceException
      }
    }
    #endregion

  }
}
