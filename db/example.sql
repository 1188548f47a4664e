-- The README's example: what other parts of the hospital system would hold for one ER visit.
INSERT INTO patients VALUES ('P1001', 'Sara Ahmed') ON CONFLICT DO NOTHING;
INSERT INTO visits VALUES ('P1001', '1', date_trunc('day', now()) + interval '8 hours', 'D01', 'OP1001-1') ON CONFLICT DO NOTHING;
INSERT INTO doctors VALUES ('D01', 'Dr. Omar Khan', 'ER'), ('D02', 'Dr. Lina Haddad', 'ER') ON CONFLICT DO NOTHING;
INSERT INTO nurses VALUES ('N01', 'Maria Lopez'), ('N02', 'John Mathew') ON CONFLICT DO NOTHING;
INSERT INTO users VALUES ('U01', 'Maria Lopez') ON CONFLICT DO NOTHING;
INSERT INTO caredesk_settings VALUES ('H01', 'U', false) ON CONFLICT DO NOTHING;
INSERT INTO doctor_settings VALUES ('D01', 'N') ON CONFLICT DO NOTHING;
