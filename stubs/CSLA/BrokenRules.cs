// Stand-in for CSLA 1.x BrokenRules: a rule is kept as broken while Assert is called with true.
using System;
using System.Collections.Generic;

namespace CSLA
{
    [Serializable]
    public class BrokenRules
    {
        private readonly Dictionary<string, string> _rules = new Dictionary<string, string>();

        /// <summary>Adds the rule when isBroken is true, removes it otherwise.</summary>
        public void Assert(string rule, string description, bool isBroken)
        {
            if (isBroken)
                _rules[rule] = description;
            else
                _rules.Remove(rule);
        }

        public int Count { get { return _rules.Count; } }

        public override string ToString()
        {
            return string.Join(Environment.NewLine, _rules.Values);
        }
    }
}
