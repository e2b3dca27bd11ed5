using Infragistics.Core;
using System.Collections.Generic;
using System.Windows.Forms;

namespace Infragistics.Controls.Core
{
    // This class is similar to the InputMap class except that it allows maps to provide minimum state requirements independent of individual definitions
    // in the map. This is necessary in order to prevent commands from being processed that shouldn't be processed, but integrating this into the representation
    // of key commands would require additional complexity to our memory and processing overhead (by having to evaluate the match criteria for the minimum state for
    // every matching input). This class currently provides a brute force scan of the collection of commands which is sufficient based on the number of commands being
    // stored and the rate at which events will be received. If the number of commands becomes much larger or event frequency becomes significant this class will
    // need to store the subset of commands that match a particular key for faster processing.
    internal class CommandMap
    {
        /// <summary>
        /// This array is scanned in full on every key lookup.
        /// </summary>
        private KeyMapping[] _commands;
        private Dictionary<int, Requirement> _minimumRequiredStates;

        internal const Keys AllModifiers = Keys.Alt | Keys.Control | Keys.Shift;
        internal const Keys AltModifier = Keys.Alt;

        #region Constructor

        /// <summary>
        /// A null commands array is rejected. A null requirement map means that only per-mapping
        /// states apply.
        /// </summary>
        public CommandMap(KeyMapping[] commands, Dictionary<int, Requirement> minimumRequiredStates)
        {
            CoreUtilities.ValidateNotNull(commands, "commands");

            _commands = commands;

            if (minimumRequiredStates != null)
            {
                foreach (KeyMapping mapping in commands)
                {
                    Requirement requirement;

                    // The shared requirement is written into each mapping, so these KeyMapping
                    // objects must not be shared with another map that uses different
                    // requirements.
                    if (minimumRequiredStates.TryGetValue(mapping.Id, out requirement))
                        mapping._minimumRequiredState = requirement;
                }

                _minimumRequiredStates = minimumRequiredStates;
            }
        }

        #endregion Constructor

        #region Methods

        /// <summary>
        /// A command with no requirement entry always passes.
        /// </summary>
        public bool DoesMinimumStateMatch(int commandId, LongValue controlState)
        {
            Requirement requirement = this.GetDefinition(commandId);

            return requirement == null || controlState.IsMatch(requirement.DisallowedState, requirement.RequiredState);
        }

        /// <summary>
        /// Every matching id is returned in array order, so one key can trigger several commands.
        /// The result is empty if nothing matches.
        /// </summary>
        public IEnumerable<int> GetMatchingCommands(Keys key, Keys modifierKeys, LongValue controlState)
        {
            List<int> ids = new List<int>();

            for (int i = 0; i < _commands.Length; i++)
            {
                KeyMapping mapping = _commands[i];

                if (mapping.DoesKeyMatch(key, modifierKeys) && mapping.DoesStateMatch(controlState))
                    ids.Add(mapping.Id);
            }

            return ids;
        }

        /// <summary>
        /// Returns null when no map was given or the id has no entry.
        /// </summary>
        internal Requirement GetDefinition(int commandId)
        {
            Requirement requirement = null;

            if (_minimumRequiredStates != null)
                _minimumRequiredStates.TryGetValue(commandId, out requirement);

            return requirement;
        } 

        #endregion Methods

        #region Nested Types

        internal class Requirement
        {
            internal readonly LongValue DisallowedState;
            internal readonly LongValue RequiredState;

            internal Requirement(LongValue disallowedState, LongValue requiredState)
            {
                this.DisallowedState = disallowedState;
                this.RequiredState = requiredState;
            }
        }

        internal class KeyMapping
        {
            internal readonly int Id;
            /// <summary>
            /// Filled in only by the CommandMap constructor, and null when there is no minimum
            /// requirement.
            /// </summary>
            internal CommandMap.Requirement _minimumRequiredState;
            internal readonly LongValue DisallowedState;
            internal readonly LongValue RequiredState;
            internal readonly Keys Key;
            internal readonly Keys RequiredModifiers;
            internal readonly Keys DisallowedModifiers;

            internal KeyMapping(
                int command,
                LongValue disallowedState,
                LongValue requiredState,
                Keys key,
                Keys requiredModifiers,
                Keys disallowedModifiers = Keys.None)
            {
                this.Id = command;
                this.DisallowedState = disallowedState;
                this.RequiredState = requiredState;
                this.Key = key;
                this.RequiredModifiers = requiredModifiers;
                this.DisallowedModifiers = disallowedModifiers;
            }

            internal bool DoesKeyMatch(Keys key, Keys modifierKeys)
            {
                // Every required modifier must be held and no disallowed one may be. Extra
                // modifiers that are not disallowed still match. For example, required Control
                // with disallowed None matches Control+Shift.
                return this.Key == key &&
                    this.RequiredModifiers == (this.RequiredModifiers & modifierKeys) &&
                    (this.DisallowedModifiers & modifierKeys) == 0;
            }

            /// <summary>
            /// Both the mapping's own state and the shared minimum state must pass.
            /// </summary>
            internal bool DoesStateMatch(LongValue controlState)
            {
                return
                    controlState.IsMatch(this.DisallowedState, this.RequiredState) &&
                    (_minimumRequiredState == null || controlState.IsMatch(_minimumRequiredState.DisallowedState, _minimumRequiredState.RequiredState));
            }
        } 

        #endregion Nested Types
    }
}
