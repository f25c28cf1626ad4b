/*
 * Holds a tree of bullet texts that is independent of any slide format and turns it into concrete
 * objects. MakeConcrete rebuilds the same nesting through caller-supplied delegates.
 * MakeFlatConcrete walks the tree depth-first and yields one result per node, paired with its
 * depth, which is the form the slide bulleting code turns into indented paragraphs.
 */
using System;
using System.Collections.Generic;
using System.Linq;

namespace GaldaLor.Synergy.EfficiencyPlugin.Reporting
{
	public class AbstractBullet : IEnumerable<AbstractBullet>
	{
		public AbstractBullet(string text)
		{
			Text = text;
			Bullets = new List<AbstractBullet>();
		}


		public List<AbstractBullet> Bullets
		{
			get;
			private set;
		}

		public string Text
		{
			get;
			private set;
		}

		public AbstractBullet Add(AbstractBullet bullet)
		{
			Bullets.Add(bullet);
			return bullet;
		}

		public AbstractBullet Add(string text)
		{
			return Add(new AbstractBullet(text));
		}

		/// <summary>
		/// Enumerates only the direct children, not the whole tree.
		/// </summary>
		public IEnumerator<AbstractBullet> GetEnumerator()
		{
			return Bullets.GetEnumerator();
		}

        // (required for IEnumerable/IEnumerator)
		System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator()
		{
            return Bullets.GetEnumerator();
		}

		public override string ToString()
		{
			if (Bullets.Count > 1) {
				return string.Format("AbstractBullet: \"{0}\" ({1} sub-bullets)", Text, Bullets.Count);
			}
			else if (Bullets.Count == 1) {
				return string.Format("AbstractBullet: \"{0}\" (1 sub-bullet)", Text);
			}
			else {
				return string.Format("AbstractBullet: \"{0}\"", Text);
			}
		}

		/// <summary>
		/// Builds the parent first and then attaches each child's fully built subtree, so addChild
		/// always receives a finished child.
		/// </summary>
		public TResult MakeConcrete<TResult>(Func<string, TResult> make, Action<TResult,TResult> addChild)
		{
			TResult result = make(Text);
			foreach(var bullet in this) {
				addChild(result, bullet.MakeConcrete(make, addChild));
			}
			return result;
		}

		public IEnumerable<TResult> MakeFlatConcrete<TResult>(Func<string, int, TResult> makeWithLevel)
		{
			return this.MakeFlatConcreteWithLevel<TResult>(makeWithLevel, 0);
		}

		/// <summary>
		/// Pre-order walk where a node comes before its children and each child gets level + 1, so
		/// A with child B, which has child C, yields (A,0), (B,1), (C,2).
		/// </summary>
		public IEnumerable<TResult> MakeFlatConcreteWithLevel<TResult>(Func<string, int, TResult> makeWithLevel, int level)
		{
			yield return makeWithLevel(Text, level);

			foreach(var child in Bullets) {
				foreach (var childResult in child.MakeFlatConcreteWithLevel(makeWithLevel, level+1)) {
					yield return childResult;
				}
			}
		}
	}
}
