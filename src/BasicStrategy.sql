-- The book that Strategy.GetStrategy reads: one-deck basic strategy (the dealer hits soft 17,
-- double down after a split). The build turns this file into BasicStrategy.sdf.
-- Player hands are keyed as PlayingField.ShowCards builds them: hard totals, soft hands "A|n" and
-- pairs. Moves: H hit, S stand, D double down, P split, R surrender.
CREATE TEMP TABLE chart (player TEXT, moves TEXT);
INSERT INTO chart VALUES
--  player    dealer 2 3 4 5 6 7 8 9 T A
    ('5',           'H H H H H H H H H H'),
    ('6',           'H H H H H H H H H H'),
    ('7',           'H H H H H H H H H H'),
    ('8',           'H H H D D H H H H H'),
    ('9',           'D D D D D H H H H H'),
    ('10',          'D D D D D D D D H H'),
    ('11',          'D D D D D D D D D D'),
    ('12',          'H H S S S H H H H H'),
    ('13',          'S S S S S H H H H H'),
    ('14',          'S S S S S H H H H H'),
    ('15',          'S S S S S H H H H R'),
    ('16',          'S S S S S H H H R R'),
    ('17',          'S S S S S S S S S S'),
    ('18',          'S S S S S S S S S S'),
    ('19',          'S S S S S S S S S S'),
    ('A|2',         'H H D D D H H H H H'),
    ('A|3',         'H H D D D H H H H H'),
    ('A|4',         'H H D D D H H H H H'),
    ('A|5',         'H H D D D H H H H H'),
    ('A|6',         'D D D D D H H H H H'),
    ('A|7',         'S D D D D S S H H H'),
    ('A|8',         'S S S S D S S S S S'),
    ('A|9',         'S S S S S S S S S S'),
    ('2|2',         'P P P P P P H H H H'),
    ('3|3',         'P P P P P P H H H H'),
    ('4|4',         'H H P P P H H H H H'),
    ('5|5',         'D D D D D D D D H H'),
    ('6|6',         'P P P P P P H H H H'),
    ('7|7',         'P P P P P P H H S H'),
    ('8|8',         'P P P P P P P P P P'),
    ('9|9',         'P P P P P S P P S S'),
    ('T|T',         'S S S S S S S S S S'),
    ('A|A',         'P P P P P P P P P P');

-- decks is the number of decks a row is for; dealer is the up card's total, 2 to 10 and 11 for an ace.
CREATE TABLE strategy (decks INTEGER, dealer INTEGER, player TEXT, action TEXT);
WITH RECURSIVE up(dealer) AS (SELECT 2 UNION ALL SELECT dealer + 1 FROM up WHERE dealer < 11)
INSERT INTO strategy SELECT 1, dealer, player, substr(moves, 2 * dealer - 3, 1) FROM chart, up;
